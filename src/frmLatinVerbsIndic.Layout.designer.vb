Partial Class frmLatinVerbsIndic
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLatinVerbsIndic))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me._2ndSingPresz = New System.Windows.Forms.TextBox
        Me._3rdSingPresz = New System.Windows.Forms.TextBox
        Me._1stPlurPresz = New System.Windows.Forms.TextBox
        Me._2ndPlurPresz = New System.Windows.Forms.TextBox
        Me._3rdPlurPresz = New System.Windows.Forms.TextBox
        Me._1stSingImperfz = New System.Windows.Forms.TextBox
        Me._2ndSingImperfz = New System.Windows.Forms.TextBox
        Me._3rdSingImperfz = New System.Windows.Forms.TextBox
        Me._1stPlurImperfz = New System.Windows.Forms.TextBox
        Me._2ndPlurImperfz = New System.Windows.Forms.TextBox
        Me._3rdPlurImperfz = New System.Windows.Forms.TextBox
        Me._1stSingFutz = New System.Windows.Forms.TextBox
        Me._2ndSingFutz = New System.Windows.Forms.TextBox
        Me._3rdSingFutz = New System.Windows.Forms.TextBox
        Me._1stPlurFutz = New System.Windows.Forms.TextBox
        Me._2ndPlurFutz = New System.Windows.Forms.TextBox
        Me._3rdPlurFutz = New System.Windows.Forms.TextBox
        Me._1stSingPerfz = New System.Windows.Forms.TextBox
        Me._2ndSingPerfz = New System.Windows.Forms.TextBox
        Me._3rdSingPerfz = New System.Windows.Forms.TextBox
        Me._1stPlurPerfz = New System.Windows.Forms.TextBox
        Me._2ndPlurPerfz = New System.Windows.Forms.TextBox
        Me._3rdPlurPerfz = New System.Windows.Forms.TextBox
        Me._1stSingPlupz = New System.Windows.Forms.TextBox
        Me._2ndSingPlupz = New System.Windows.Forms.TextBox
        Me._3rdSingPlupz = New System.Windows.Forms.TextBox
        Me._1stPlurPlupz = New System.Windows.Forms.TextBox
        Me._2ndPlurPlupz = New System.Windows.Forms.TextBox
        Me._3rdPlurPlupz = New System.Windows.Forms.TextBox
        Me._3rdPlurFutPerfz = New System.Windows.Forms.TextBox
        Me._2ndPlurFutPerfz = New System.Windows.Forms.TextBox
        Me._1stPlurFutPerfz = New System.Windows.Forms.TextBox
        Me._3rdSingFutPerfz = New System.Windows.Forms.TextBox
        Me._2ndSingFutPerfz = New System.Windows.Forms.TextBox
        Me._1stSingFutPerfz = New System.Windows.Forms.TextBox
        Me._1stSingFutPerf = New System.Windows.Forms.TextBox
        Me._2ndSingFutPerf = New System.Windows.Forms.TextBox
        Me._3rdSingFutPerf = New System.Windows.Forms.TextBox
        Me._1stPlurFutPerf = New System.Windows.Forms.TextBox
        Me._2ndPlurFutPerf = New System.Windows.Forms.TextBox
        Me._3rdPlurFutPerf = New System.Windows.Forms.TextBox
        Me._3rdPlurPlup = New System.Windows.Forms.TextBox
        Me._2ndPlurPlup = New System.Windows.Forms.TextBox
        Me._1stPlurPlup = New System.Windows.Forms.TextBox
        Me._3rdSingPlup = New System.Windows.Forms.TextBox
        Me._2ndSingPlup = New System.Windows.Forms.TextBox
        Me._1stSingPlup = New System.Windows.Forms.TextBox
        Me._3rdPlurPerf = New System.Windows.Forms.TextBox
        Me._2ndPlurPerf = New System.Windows.Forms.TextBox
        Me._1stPlurPerf = New System.Windows.Forms.TextBox
        Me._3rdSingPerf = New System.Windows.Forms.TextBox
        Me._2ndSingPerf = New System.Windows.Forms.TextBox
        Me._1stSingPerf = New System.Windows.Forms.TextBox
        Me._3rdPlurFut = New System.Windows.Forms.TextBox
        Me._2ndPlurFut = New System.Windows.Forms.TextBox
        Me._1stPlurFut = New System.Windows.Forms.TextBox
        Me._3rdSingFut = New System.Windows.Forms.TextBox
        Me._2ndSingFut = New System.Windows.Forms.TextBox
        Me._1stSingFut = New System.Windows.Forms.TextBox
        Me._3rdPlurImperf = New System.Windows.Forms.TextBox
        Me._2ndPlurImperf = New System.Windows.Forms.TextBox
        Me._1stPlurImperf = New System.Windows.Forms.TextBox
        Me._3rdSingImperf = New System.Windows.Forms.TextBox
        Me._2ndSingImperf = New System.Windows.Forms.TextBox
        Me._1stSingImperf = New System.Windows.Forms.TextBox
        Me._3rdPlurPres = New System.Windows.Forms.TextBox
        Me._2ndPlurPres = New System.Windows.Forms.TextBox
        Me._1stPlurPres = New System.Windows.Forms.TextBox
        Me._3rdSingPres = New System.Windows.Forms.TextBox
        Me._2ndSingPres = New System.Windows.Forms.TextBox
        Me._1stSingPres = New System.Windows.Forms.TextBox
        Me.Line2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me._lblLabels_122 = New System.Windows.Forms.Label
        Me._lblLabels_121 = New System.Windows.Forms.Label
        Me._lblLabels_120 = New System.Windows.Forms.Label
        Me._lblLabels_119 = New System.Windows.Forms.Label
        Me._lblLabels_118 = New System.Windows.Forms.Label
        Me._lblLabels_117 = New System.Windows.Forms.Label
        Me._lblLabels_116 = New System.Windows.Forms.Label
        Me._lblLabels_115 = New System.Windows.Forms.Label
        Me._lblLabels_114 = New System.Windows.Forms.Label
        Me._lblLabels_113 = New System.Windows.Forms.Label
        Me._lblLabels_112 = New System.Windows.Forms.Label
        Me._lblLabels_111 = New System.Windows.Forms.Label
        Me._lblLabels_110 = New System.Windows.Forms.Label
        Me._lblLabels_109 = New System.Windows.Forms.Label
        Me._lblLabels_108 = New System.Windows.Forms.Label
        Me._lblLabels_107 = New System.Windows.Forms.Label
        Me._lblLabels_106 = New System.Windows.Forms.Label
        Me._lblLabels_105 = New System.Windows.Forms.Label
        Me._lblLabels_104 = New System.Windows.Forms.Label
        Me._lblLabels_103 = New System.Windows.Forms.Label
        Me._lblLabels_102 = New System.Windows.Forms.Label
        Me._lblLabels_101 = New System.Windows.Forms.Label
        Me._lblLabels_100 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me._lblLabels_93 = New System.Windows.Forms.Label
        Me._lblLabels_92 = New System.Windows.Forms.Label
        Me._lblLabels_91 = New System.Windows.Forms.Label
        Me._lblLabels_90 = New System.Windows.Forms.Label
        Me._lblLabels_89 = New System.Windows.Forms.Label
        Me._lblLabels_88 = New System.Windows.Forms.Label
        Me._lblLabels_87 = New System.Windows.Forms.Label
        Me._lblLabels_86 = New System.Windows.Forms.Label
        Me._lblLabels_85 = New System.Windows.Forms.Label
        Me._lblLabels_84 = New System.Windows.Forms.Label
        Me._lblLabels_83 = New System.Windows.Forms.Label
        Me._lblLabels_82 = New System.Windows.Forms.Label
        Me._lblLabels_52 = New System.Windows.Forms.Label
        Me._lblLabels_29 = New System.Windows.Forms.Label
        Me._lblLabels_28 = New System.Windows.Forms.Label
        Me._lblLabels_27 = New System.Windows.Forms.Label
        Me._lblLabels_22 = New System.Windows.Forms.Label
        Me._lblLabels_21 = New System.Windows.Forms.Label
        Me._lblLabels_39 = New System.Windows.Forms.Label
        Me._lblLabels_38 = New System.Windows.Forms.Label
        Me._lblLabels_37 = New System.Windows.Forms.Label
        Me._lblLabels_26 = New System.Windows.Forms.Label
        Me._lblLabels_25 = New System.Windows.Forms.Label
        Me._lblLabels_36 = New System.Windows.Forms.Label
        Me._lblLabels_23 = New System.Windows.Forms.Label
        Me._lblLabels_20 = New System.Windows.Forms.Label
        Me._lblLabels_19 = New System.Windows.Forms.Label
        Me._lblLabels_18 = New System.Windows.Forms.Label
        Me._lblLabels_16 = New System.Windows.Forms.Label
        Me._lblLabels_15 = New System.Windows.Forms.Label
        Me._lblLabels_14 = New System.Windows.Forms.Label
        Me._lblLabels_13 = New System.Windows.Forms.Label
        Me._lblLabels_12 = New System.Windows.Forms.Label
        Me._lblLabels_10 = New System.Windows.Forms.Label
        Me._lblLabels_9 = New System.Windows.Forms.Label
        Me._lblLabels_8 = New System.Windows.Forms.Label
        Me._lblLabels_7 = New System.Windows.Forms.Label
        Me._lblLabels_6 = New System.Windows.Forms.Label
        Me._lblLabels_4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me._lblLabels_11 = New System.Windows.Forms.Label
        Me._lblLabels_5 = New System.Windows.Forms.Label
        Me._lblLabels_3 = New System.Windows.Forms.Label
        Me._lblLabels_2 = New System.Windows.Forms.Label
        Me._lblLabels_1 = New System.Windows.Forms.Label
        Me._lblLabels_0 = New System.Windows.Forms.Label
        Me.lstVerbs = New System.Windows.Forms.ListBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnShowAnswers = New System.Windows.Forms.Button
        Me._1stSingPresz = New System.Windows.Forms.TextBox
        Me._lblLabels_24 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me._lblLabels_40 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        '_2ndSingPresz
        '
        Me._2ndSingPresz.AcceptsReturn = True
        Me._2ndSingPresz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingPresz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingPresz, "_2ndSingPresz")
        Me._2ndSingPresz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingPresz.Name = "_2ndSingPresz"
        '
        '_3rdSingPresz
        '
        Me._3rdSingPresz.AcceptsReturn = True
        Me._3rdSingPresz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingPresz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingPresz, "_3rdSingPresz")
        Me._3rdSingPresz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingPresz.Name = "_3rdSingPresz"
        '
        '_1stPlurPresz
        '
        Me._1stPlurPresz.AcceptsReturn = True
        Me._1stPlurPresz.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurPresz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurPresz, "_1stPlurPresz")
        Me._1stPlurPresz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurPresz.Name = "_1stPlurPresz"
        '
        '_2ndPlurPresz
        '
        Me._2ndPlurPresz.AcceptsReturn = True
        Me._2ndPlurPresz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurPresz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurPresz, "_2ndPlurPresz")
        Me._2ndPlurPresz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurPresz.Name = "_2ndPlurPresz"
        '
        '_3rdPlurPresz
        '
        Me._3rdPlurPresz.AcceptsReturn = True
        Me._3rdPlurPresz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurPresz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurPresz, "_3rdPlurPresz")
        Me._3rdPlurPresz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurPresz.Name = "_3rdPlurPresz"
        '
        '_1stSingImperfz
        '
        Me._1stSingImperfz.AcceptsReturn = True
        Me._1stSingImperfz.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingImperfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingImperfz, "_1stSingImperfz")
        Me._1stSingImperfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingImperfz.Name = "_1stSingImperfz"
        '
        '_2ndSingImperfz
        '
        Me._2ndSingImperfz.AcceptsReturn = True
        Me._2ndSingImperfz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingImperfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingImperfz, "_2ndSingImperfz")
        Me._2ndSingImperfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingImperfz.Name = "_2ndSingImperfz"
        '
        '_3rdSingImperfz
        '
        Me._3rdSingImperfz.AcceptsReturn = True
        Me._3rdSingImperfz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingImperfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingImperfz, "_3rdSingImperfz")
        Me._3rdSingImperfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingImperfz.Name = "_3rdSingImperfz"
        '
        '_1stPlurImperfz
        '
        Me._1stPlurImperfz.AcceptsReturn = True
        Me._1stPlurImperfz.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurImperfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurImperfz, "_1stPlurImperfz")
        Me._1stPlurImperfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurImperfz.Name = "_1stPlurImperfz"
        '
        '_2ndPlurImperfz
        '
        Me._2ndPlurImperfz.AcceptsReturn = True
        Me._2ndPlurImperfz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurImperfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurImperfz, "_2ndPlurImperfz")
        Me._2ndPlurImperfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurImperfz.Name = "_2ndPlurImperfz"
        '
        '_3rdPlurImperfz
        '
        Me._3rdPlurImperfz.AcceptsReturn = True
        Me._3rdPlurImperfz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurImperfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurImperfz, "_3rdPlurImperfz")
        Me._3rdPlurImperfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurImperfz.Name = "_3rdPlurImperfz"
        '
        '_1stSingFutz
        '
        Me._1stSingFutz.AcceptsReturn = True
        Me._1stSingFutz.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingFutz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingFutz, "_1stSingFutz")
        Me._1stSingFutz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingFutz.Name = "_1stSingFutz"
        '
        '_2ndSingFutz
        '
        Me._2ndSingFutz.AcceptsReturn = True
        Me._2ndSingFutz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingFutz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingFutz, "_2ndSingFutz")
        Me._2ndSingFutz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingFutz.Name = "_2ndSingFutz"
        '
        '_3rdSingFutz
        '
        Me._3rdSingFutz.AcceptsReturn = True
        Me._3rdSingFutz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingFutz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingFutz, "_3rdSingFutz")
        Me._3rdSingFutz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingFutz.Name = "_3rdSingFutz"
        '
        '_1stPlurFutz
        '
        Me._1stPlurFutz.AcceptsReturn = True
        Me._1stPlurFutz.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurFutz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurFutz, "_1stPlurFutz")
        Me._1stPlurFutz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurFutz.Name = "_1stPlurFutz"
        '
        '_2ndPlurFutz
        '
        Me._2ndPlurFutz.AcceptsReturn = True
        Me._2ndPlurFutz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurFutz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurFutz, "_2ndPlurFutz")
        Me._2ndPlurFutz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurFutz.Name = "_2ndPlurFutz"
        '
        '_3rdPlurFutz
        '
        Me._3rdPlurFutz.AcceptsReturn = True
        Me._3rdPlurFutz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurFutz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurFutz, "_3rdPlurFutz")
        Me._3rdPlurFutz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurFutz.Name = "_3rdPlurFutz"
        '
        '_1stSingPerfz
        '
        Me._1stSingPerfz.AcceptsReturn = True
        Me._1stSingPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingPerfz, "_1stSingPerfz")
        Me._1stSingPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingPerfz.Name = "_1stSingPerfz"
        '
        '_2ndSingPerfz
        '
        Me._2ndSingPerfz.AcceptsReturn = True
        Me._2ndSingPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingPerfz, "_2ndSingPerfz")
        Me._2ndSingPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingPerfz.Name = "_2ndSingPerfz"
        '
        '_3rdSingPerfz
        '
        Me._3rdSingPerfz.AcceptsReturn = True
        Me._3rdSingPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingPerfz, "_3rdSingPerfz")
        Me._3rdSingPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingPerfz.Name = "_3rdSingPerfz"
        '
        '_1stPlurPerfz
        '
        Me._1stPlurPerfz.AcceptsReturn = True
        Me._1stPlurPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurPerfz, "_1stPlurPerfz")
        Me._1stPlurPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurPerfz.Name = "_1stPlurPerfz"
        '
        '_2ndPlurPerfz
        '
        Me._2ndPlurPerfz.AcceptsReturn = True
        Me._2ndPlurPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurPerfz, "_2ndPlurPerfz")
        Me._2ndPlurPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurPerfz.Name = "_2ndPlurPerfz"
        '
        '_3rdPlurPerfz
        '
        Me._3rdPlurPerfz.AcceptsReturn = True
        Me._3rdPlurPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurPerfz, "_3rdPlurPerfz")
        Me._3rdPlurPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurPerfz.Name = "_3rdPlurPerfz"
        '
        '_1stSingPlupz
        '
        Me._1stSingPlupz.AcceptsReturn = True
        Me._1stSingPlupz.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingPlupz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingPlupz, "_1stSingPlupz")
        Me._1stSingPlupz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingPlupz.Name = "_1stSingPlupz"
        '
        '_2ndSingPlupz
        '
        Me._2ndSingPlupz.AcceptsReturn = True
        Me._2ndSingPlupz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingPlupz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingPlupz, "_2ndSingPlupz")
        Me._2ndSingPlupz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingPlupz.Name = "_2ndSingPlupz"
        '
        '_3rdSingPlupz
        '
        Me._3rdSingPlupz.AcceptsReturn = True
        Me._3rdSingPlupz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingPlupz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingPlupz, "_3rdSingPlupz")
        Me._3rdSingPlupz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingPlupz.Name = "_3rdSingPlupz"
        '
        '_1stPlurPlupz
        '
        Me._1stPlurPlupz.AcceptsReturn = True
        Me._1stPlurPlupz.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurPlupz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurPlupz, "_1stPlurPlupz")
        Me._1stPlurPlupz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurPlupz.Name = "_1stPlurPlupz"
        '
        '_2ndPlurPlupz
        '
        Me._2ndPlurPlupz.AcceptsReturn = True
        Me._2ndPlurPlupz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurPlupz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurPlupz, "_2ndPlurPlupz")
        Me._2ndPlurPlupz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurPlupz.Name = "_2ndPlurPlupz"
        '
        '_3rdPlurPlupz
        '
        Me._3rdPlurPlupz.AcceptsReturn = True
        Me._3rdPlurPlupz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurPlupz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurPlupz, "_3rdPlurPlupz")
        Me._3rdPlurPlupz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurPlupz.Name = "_3rdPlurPlupz"
        '
        '_3rdPlurFutPerfz
        '
        Me._3rdPlurFutPerfz.AcceptsReturn = True
        Me._3rdPlurFutPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurFutPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurFutPerfz, "_3rdPlurFutPerfz")
        Me._3rdPlurFutPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurFutPerfz.Name = "_3rdPlurFutPerfz"
        '
        '_2ndPlurFutPerfz
        '
        Me._2ndPlurFutPerfz.AcceptsReturn = True
        Me._2ndPlurFutPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurFutPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurFutPerfz, "_2ndPlurFutPerfz")
        Me._2ndPlurFutPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurFutPerfz.Name = "_2ndPlurFutPerfz"
        '
        '_1stPlurFutPerfz
        '
        Me._1stPlurFutPerfz.AcceptsReturn = True
        Me._1stPlurFutPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurFutPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurFutPerfz, "_1stPlurFutPerfz")
        Me._1stPlurFutPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurFutPerfz.Name = "_1stPlurFutPerfz"
        '
        '_3rdSingFutPerfz
        '
        Me._3rdSingFutPerfz.AcceptsReturn = True
        Me._3rdSingFutPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingFutPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingFutPerfz, "_3rdSingFutPerfz")
        Me._3rdSingFutPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingFutPerfz.Name = "_3rdSingFutPerfz"
        '
        '_2ndSingFutPerfz
        '
        Me._2ndSingFutPerfz.AcceptsReturn = True
        Me._2ndSingFutPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingFutPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingFutPerfz, "_2ndSingFutPerfz")
        Me._2ndSingFutPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingFutPerfz.Name = "_2ndSingFutPerfz"
        '
        '_1stSingFutPerfz
        '
        Me._1stSingFutPerfz.AcceptsReturn = True
        Me._1stSingFutPerfz.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingFutPerfz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingFutPerfz, "_1stSingFutPerfz")
        Me._1stSingFutPerfz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingFutPerfz.Name = "_1stSingFutPerfz"
        '
        '_1stSingFutPerf
        '
        Me._1stSingFutPerf.AcceptsReturn = True
        Me._1stSingFutPerf.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingFutPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingFutPerf, "_1stSingFutPerf")
        Me._1stSingFutPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingFutPerf.Name = "_1stSingFutPerf"
        '
        '_2ndSingFutPerf
        '
        Me._2ndSingFutPerf.AcceptsReturn = True
        Me._2ndSingFutPerf.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingFutPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingFutPerf, "_2ndSingFutPerf")
        Me._2ndSingFutPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingFutPerf.Name = "_2ndSingFutPerf"
        '
        '_3rdSingFutPerf
        '
        Me._3rdSingFutPerf.AcceptsReturn = True
        Me._3rdSingFutPerf.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingFutPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingFutPerf, "_3rdSingFutPerf")
        Me._3rdSingFutPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingFutPerf.Name = "_3rdSingFutPerf"
        '
        '_1stPlurFutPerf
        '
        Me._1stPlurFutPerf.AcceptsReturn = True
        Me._1stPlurFutPerf.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurFutPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurFutPerf, "_1stPlurFutPerf")
        Me._1stPlurFutPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurFutPerf.Name = "_1stPlurFutPerf"
        '
        '_2ndPlurFutPerf
        '
        Me._2ndPlurFutPerf.AcceptsReturn = True
        Me._2ndPlurFutPerf.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurFutPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurFutPerf, "_2ndPlurFutPerf")
        Me._2ndPlurFutPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurFutPerf.Name = "_2ndPlurFutPerf"
        '
        '_3rdPlurFutPerf
        '
        Me._3rdPlurFutPerf.AcceptsReturn = True
        Me._3rdPlurFutPerf.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurFutPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurFutPerf, "_3rdPlurFutPerf")
        Me._3rdPlurFutPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurFutPerf.Name = "_3rdPlurFutPerf"
        '
        '_3rdPlurPlup
        '
        Me._3rdPlurPlup.AcceptsReturn = True
        Me._3rdPlurPlup.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurPlup.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurPlup, "_3rdPlurPlup")
        Me._3rdPlurPlup.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurPlup.Name = "_3rdPlurPlup"
        '
        '_2ndPlurPlup
        '
        Me._2ndPlurPlup.AcceptsReturn = True
        Me._2ndPlurPlup.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurPlup.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurPlup, "_2ndPlurPlup")
        Me._2ndPlurPlup.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurPlup.Name = "_2ndPlurPlup"
        '
        '_1stPlurPlup
        '
        Me._1stPlurPlup.AcceptsReturn = True
        Me._1stPlurPlup.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurPlup.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurPlup, "_1stPlurPlup")
        Me._1stPlurPlup.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurPlup.Name = "_1stPlurPlup"
        '
        '_3rdSingPlup
        '
        Me._3rdSingPlup.AcceptsReturn = True
        Me._3rdSingPlup.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingPlup.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingPlup, "_3rdSingPlup")
        Me._3rdSingPlup.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingPlup.Name = "_3rdSingPlup"
        '
        '_2ndSingPlup
        '
        Me._2ndSingPlup.AcceptsReturn = True
        Me._2ndSingPlup.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingPlup.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingPlup, "_2ndSingPlup")
        Me._2ndSingPlup.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingPlup.Name = "_2ndSingPlup"
        '
        '_1stSingPlup
        '
        Me._1stSingPlup.AcceptsReturn = True
        Me._1stSingPlup.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingPlup.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingPlup, "_1stSingPlup")
        Me._1stSingPlup.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingPlup.Name = "_1stSingPlup"
        '
        '_3rdPlurPerf
        '
        Me._3rdPlurPerf.AcceptsReturn = True
        Me._3rdPlurPerf.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurPerf, "_3rdPlurPerf")
        Me._3rdPlurPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurPerf.Name = "_3rdPlurPerf"
        '
        '_2ndPlurPerf
        '
        Me._2ndPlurPerf.AcceptsReturn = True
        Me._2ndPlurPerf.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurPerf, "_2ndPlurPerf")
        Me._2ndPlurPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurPerf.Name = "_2ndPlurPerf"
        '
        '_1stPlurPerf
        '
        Me._1stPlurPerf.AcceptsReturn = True
        Me._1stPlurPerf.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurPerf, "_1stPlurPerf")
        Me._1stPlurPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurPerf.Name = "_1stPlurPerf"
        '
        '_3rdSingPerf
        '
        Me._3rdSingPerf.AcceptsReturn = True
        Me._3rdSingPerf.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingPerf, "_3rdSingPerf")
        Me._3rdSingPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingPerf.Name = "_3rdSingPerf"
        '
        '_2ndSingPerf
        '
        Me._2ndSingPerf.AcceptsReturn = True
        Me._2ndSingPerf.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingPerf, "_2ndSingPerf")
        Me._2ndSingPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingPerf.Name = "_2ndSingPerf"
        '
        '_1stSingPerf
        '
        Me._1stSingPerf.AcceptsReturn = True
        Me._1stSingPerf.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingPerf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingPerf, "_1stSingPerf")
        Me._1stSingPerf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingPerf.Name = "_1stSingPerf"
        '
        '_3rdPlurFut
        '
        Me._3rdPlurFut.AcceptsReturn = True
        Me._3rdPlurFut.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurFut.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurFut, "_3rdPlurFut")
        Me._3rdPlurFut.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurFut.Name = "_3rdPlurFut"
        '
        '_2ndPlurFut
        '
        Me._2ndPlurFut.AcceptsReturn = True
        Me._2ndPlurFut.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurFut.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurFut, "_2ndPlurFut")
        Me._2ndPlurFut.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurFut.Name = "_2ndPlurFut"
        '
        '_1stPlurFut
        '
        Me._1stPlurFut.AcceptsReturn = True
        Me._1stPlurFut.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurFut.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurFut, "_1stPlurFut")
        Me._1stPlurFut.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurFut.Name = "_1stPlurFut"
        '
        '_3rdSingFut
        '
        Me._3rdSingFut.AcceptsReturn = True
        Me._3rdSingFut.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingFut.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingFut, "_3rdSingFut")
        Me._3rdSingFut.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingFut.Name = "_3rdSingFut"
        '
        '_2ndSingFut
        '
        Me._2ndSingFut.AcceptsReturn = True
        Me._2ndSingFut.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingFut.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingFut, "_2ndSingFut")
        Me._2ndSingFut.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingFut.Name = "_2ndSingFut"
        '
        '_1stSingFut
        '
        Me._1stSingFut.AcceptsReturn = True
        Me._1stSingFut.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingFut.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingFut, "_1stSingFut")
        Me._1stSingFut.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingFut.Name = "_1stSingFut"
        '
        '_3rdPlurImperf
        '
        Me._3rdPlurImperf.AcceptsReturn = True
        Me._3rdPlurImperf.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurImperf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurImperf, "_3rdPlurImperf")
        Me._3rdPlurImperf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurImperf.Name = "_3rdPlurImperf"
        '
        '_2ndPlurImperf
        '
        Me._2ndPlurImperf.AcceptsReturn = True
        Me._2ndPlurImperf.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurImperf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurImperf, "_2ndPlurImperf")
        Me._2ndPlurImperf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurImperf.Name = "_2ndPlurImperf"
        '
        '_1stPlurImperf
        '
        Me._1stPlurImperf.AcceptsReturn = True
        Me._1stPlurImperf.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurImperf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurImperf, "_1stPlurImperf")
        Me._1stPlurImperf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurImperf.Name = "_1stPlurImperf"
        '
        '_3rdSingImperf
        '
        Me._3rdSingImperf.AcceptsReturn = True
        Me._3rdSingImperf.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingImperf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingImperf, "_3rdSingImperf")
        Me._3rdSingImperf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingImperf.Name = "_3rdSingImperf"
        '
        '_2ndSingImperf
        '
        Me._2ndSingImperf.AcceptsReturn = True
        Me._2ndSingImperf.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingImperf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingImperf, "_2ndSingImperf")
        Me._2ndSingImperf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingImperf.Name = "_2ndSingImperf"
        '
        '_1stSingImperf
        '
        Me._1stSingImperf.AcceptsReturn = True
        Me._1stSingImperf.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingImperf.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingImperf, "_1stSingImperf")
        Me._1stSingImperf.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingImperf.Name = "_1stSingImperf"
        '
        '_3rdPlurPres
        '
        Me._3rdPlurPres.AcceptsReturn = True
        Me._3rdPlurPres.BackColor = System.Drawing.SystemColors.Window
        Me._3rdPlurPres.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdPlurPres, "_3rdPlurPres")
        Me._3rdPlurPres.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdPlurPres.Name = "_3rdPlurPres"
        '
        '_2ndPlurPres
        '
        Me._2ndPlurPres.AcceptsReturn = True
        Me._2ndPlurPres.BackColor = System.Drawing.SystemColors.Window
        Me._2ndPlurPres.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndPlurPres, "_2ndPlurPres")
        Me._2ndPlurPres.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndPlurPres.Name = "_2ndPlurPres"
        '
        '_1stPlurPres
        '
        Me._1stPlurPres.AcceptsReturn = True
        Me._1stPlurPres.BackColor = System.Drawing.SystemColors.Window
        Me._1stPlurPres.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stPlurPres, "_1stPlurPres")
        Me._1stPlurPres.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stPlurPres.Name = "_1stPlurPres"
        '
        '_3rdSingPres
        '
        Me._3rdSingPres.AcceptsReturn = True
        Me._3rdSingPres.BackColor = System.Drawing.SystemColors.Window
        Me._3rdSingPres.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._3rdSingPres, "_3rdSingPres")
        Me._3rdSingPres.ForeColor = System.Drawing.SystemColors.WindowText
        Me._3rdSingPres.Name = "_3rdSingPres"
        '
        '_2ndSingPres
        '
        Me._2ndSingPres.AcceptsReturn = True
        Me._2ndSingPres.BackColor = System.Drawing.SystemColors.Window
        Me._2ndSingPres.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._2ndSingPres, "_2ndSingPres")
        Me._2ndSingPres.ForeColor = System.Drawing.SystemColors.WindowText
        Me._2ndSingPres.Name = "_2ndSingPres"
        '
        '_1stSingPres
        '
        Me._1stSingPres.AcceptsReturn = True
        Me._1stSingPres.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingPres.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingPres, "_1stSingPres")
        Me._1stSingPres.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingPres.Name = "_1stSingPres"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Line2, "Line2")
        Me.Line2.Name = "Line2"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Line1, "Line1")
        Me.Line1.Name = "Line1"
        '
        '_lblLabels_122
        '
        Me._lblLabels_122.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_122.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_122, "_lblLabels_122")
        Me._lblLabels_122.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_122.Name = "_lblLabels_122"
        '
        '_lblLabels_121
        '
        Me._lblLabels_121.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_121.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_121, "_lblLabels_121")
        Me._lblLabels_121.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_121.Name = "_lblLabels_121"
        '
        '_lblLabels_120
        '
        Me._lblLabels_120.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_120.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_120, "_lblLabels_120")
        Me._lblLabels_120.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_120.Name = "_lblLabels_120"
        '
        '_lblLabels_119
        '
        Me._lblLabels_119.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_119.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_119, "_lblLabels_119")
        Me._lblLabels_119.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_119.Name = "_lblLabels_119"
        '
        '_lblLabels_118
        '
        Me._lblLabels_118.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_118.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_118, "_lblLabels_118")
        Me._lblLabels_118.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_118.Name = "_lblLabels_118"
        '
        '_lblLabels_117
        '
        Me._lblLabels_117.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_117.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_117, "_lblLabels_117")
        Me._lblLabels_117.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_117.Name = "_lblLabels_117"
        '
        '_lblLabels_116
        '
        Me._lblLabels_116.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_116.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_116, "_lblLabels_116")
        Me._lblLabels_116.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_116.Name = "_lblLabels_116"
        '
        '_lblLabels_115
        '
        Me._lblLabels_115.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_115.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_115, "_lblLabels_115")
        Me._lblLabels_115.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_115.Name = "_lblLabels_115"
        '
        '_lblLabels_114
        '
        Me._lblLabels_114.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_114.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_114, "_lblLabels_114")
        Me._lblLabels_114.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_114.Name = "_lblLabels_114"
        '
        '_lblLabels_113
        '
        Me._lblLabels_113.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_113.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_113, "_lblLabels_113")
        Me._lblLabels_113.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_113.Name = "_lblLabels_113"
        '
        '_lblLabels_112
        '
        Me._lblLabels_112.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_112.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_112, "_lblLabels_112")
        Me._lblLabels_112.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_112.Name = "_lblLabels_112"
        '
        '_lblLabels_111
        '
        Me._lblLabels_111.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_111.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_111, "_lblLabels_111")
        Me._lblLabels_111.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_111.Name = "_lblLabels_111"
        '
        '_lblLabels_110
        '
        Me._lblLabels_110.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_110.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_110, "_lblLabels_110")
        Me._lblLabels_110.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_110.Name = "_lblLabels_110"
        '
        '_lblLabels_109
        '
        Me._lblLabels_109.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_109.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_109, "_lblLabels_109")
        Me._lblLabels_109.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_109.Name = "_lblLabels_109"
        '
        '_lblLabels_108
        '
        Me._lblLabels_108.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_108.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_108, "_lblLabels_108")
        Me._lblLabels_108.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_108.Name = "_lblLabels_108"
        '
        '_lblLabels_107
        '
        Me._lblLabels_107.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_107.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_107, "_lblLabels_107")
        Me._lblLabels_107.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_107.Name = "_lblLabels_107"
        '
        '_lblLabels_106
        '
        Me._lblLabels_106.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_106.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_106, "_lblLabels_106")
        Me._lblLabels_106.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_106.Name = "_lblLabels_106"
        '
        '_lblLabels_105
        '
        Me._lblLabels_105.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_105.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_105, "_lblLabels_105")
        Me._lblLabels_105.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_105.Name = "_lblLabels_105"
        '
        '_lblLabels_104
        '
        Me._lblLabels_104.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_104.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_104, "_lblLabels_104")
        Me._lblLabels_104.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_104.Name = "_lblLabels_104"
        '
        '_lblLabels_103
        '
        Me._lblLabels_103.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_103.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_103, "_lblLabels_103")
        Me._lblLabels_103.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_103.Name = "_lblLabels_103"
        '
        '_lblLabels_102
        '
        Me._lblLabels_102.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_102.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_102, "_lblLabels_102")
        Me._lblLabels_102.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_102.Name = "_lblLabels_102"
        '
        '_lblLabels_101
        '
        Me._lblLabels_101.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_101.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_101, "_lblLabels_101")
        Me._lblLabels_101.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_101.Name = "_lblLabels_101"
        '
        '_lblLabels_100
        '
        Me._lblLabels_100.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_100.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_100, "_lblLabels_100")
        Me._lblLabels_100.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_100.Name = "_lblLabels_100"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Name = "Label7"
        '
        '_lblLabels_93
        '
        Me._lblLabels_93.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_93.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_93, "_lblLabels_93")
        Me._lblLabels_93.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_93.Name = "_lblLabels_93"
        '
        '_lblLabels_92
        '
        Me._lblLabels_92.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_92.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_92, "_lblLabels_92")
        Me._lblLabels_92.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_92.Name = "_lblLabels_92"
        '
        '_lblLabels_91
        '
        Me._lblLabels_91.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_91.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_91, "_lblLabels_91")
        Me._lblLabels_91.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_91.Name = "_lblLabels_91"
        '
        '_lblLabels_90
        '
        Me._lblLabels_90.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_90.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_90, "_lblLabels_90")
        Me._lblLabels_90.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_90.Name = "_lblLabels_90"
        '
        '_lblLabels_89
        '
        Me._lblLabels_89.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_89.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_89, "_lblLabels_89")
        Me._lblLabels_89.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_89.Name = "_lblLabels_89"
        '
        '_lblLabels_88
        '
        Me._lblLabels_88.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_88.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_88, "_lblLabels_88")
        Me._lblLabels_88.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_88.Name = "_lblLabels_88"
        '
        '_lblLabels_87
        '
        Me._lblLabels_87.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_87.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_87, "_lblLabels_87")
        Me._lblLabels_87.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_87.Name = "_lblLabels_87"
        '
        '_lblLabels_86
        '
        Me._lblLabels_86.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_86.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_86, "_lblLabels_86")
        Me._lblLabels_86.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_86.Name = "_lblLabels_86"
        '
        '_lblLabels_85
        '
        Me._lblLabels_85.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_85.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_85, "_lblLabels_85")
        Me._lblLabels_85.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_85.Name = "_lblLabels_85"
        '
        '_lblLabels_84
        '
        Me._lblLabels_84.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_84.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_84, "_lblLabels_84")
        Me._lblLabels_84.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_84.Name = "_lblLabels_84"
        '
        '_lblLabels_83
        '
        Me._lblLabels_83.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_83.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_83, "_lblLabels_83")
        Me._lblLabels_83.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_83.Name = "_lblLabels_83"
        '
        '_lblLabels_82
        '
        Me._lblLabels_82.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_82.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_82, "_lblLabels_82")
        Me._lblLabels_82.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_82.Name = "_lblLabels_82"
        '
        '_lblLabels_52
        '
        Me._lblLabels_52.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_52.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_52, "_lblLabels_52")
        Me._lblLabels_52.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_52.Name = "_lblLabels_52"
        '
        '_lblLabels_29
        '
        Me._lblLabels_29.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_29.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_29, "_lblLabels_29")
        Me._lblLabels_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_29.Name = "_lblLabels_29"
        '
        '_lblLabels_28
        '
        Me._lblLabels_28.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_28.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_28, "_lblLabels_28")
        Me._lblLabels_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_28.Name = "_lblLabels_28"
        '
        '_lblLabels_27
        '
        Me._lblLabels_27.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_27.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_27, "_lblLabels_27")
        Me._lblLabels_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_27.Name = "_lblLabels_27"
        '
        '_lblLabels_22
        '
        Me._lblLabels_22.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_22.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_22, "_lblLabels_22")
        Me._lblLabels_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_22.Name = "_lblLabels_22"
        '
        '_lblLabels_21
        '
        Me._lblLabels_21.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_21.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_21, "_lblLabels_21")
        Me._lblLabels_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_21.Name = "_lblLabels_21"
        '
        '_lblLabels_39
        '
        Me._lblLabels_39.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_39.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_39, "_lblLabels_39")
        Me._lblLabels_39.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_39.Name = "_lblLabels_39"
        '
        '_lblLabels_38
        '
        Me._lblLabels_38.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_38.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_38, "_lblLabels_38")
        Me._lblLabels_38.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_38.Name = "_lblLabels_38"
        '
        '_lblLabels_37
        '
        Me._lblLabels_37.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_37.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_37, "_lblLabels_37")
        Me._lblLabels_37.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_37.Name = "_lblLabels_37"
        '
        '_lblLabels_26
        '
        Me._lblLabels_26.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_26.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_26, "_lblLabels_26")
        Me._lblLabels_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_26.Name = "_lblLabels_26"
        '
        '_lblLabels_25
        '
        Me._lblLabels_25.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_25.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_25, "_lblLabels_25")
        Me._lblLabels_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_25.Name = "_lblLabels_25"
        '
        '_lblLabels_36
        '
        Me._lblLabels_36.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_36.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_36, "_lblLabels_36")
        Me._lblLabels_36.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_36.Name = "_lblLabels_36"
        '
        '_lblLabels_23
        '
        Me._lblLabels_23.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_23.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_23, "_lblLabels_23")
        Me._lblLabels_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_23.Name = "_lblLabels_23"
        '
        '_lblLabels_20
        '
        Me._lblLabels_20.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_20.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_20, "_lblLabels_20")
        Me._lblLabels_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_20.Name = "_lblLabels_20"
        '
        '_lblLabels_19
        '
        Me._lblLabels_19.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_19.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_19, "_lblLabels_19")
        Me._lblLabels_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_19.Name = "_lblLabels_19"
        '
        '_lblLabels_18
        '
        Me._lblLabels_18.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_18.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_18, "_lblLabels_18")
        Me._lblLabels_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_18.Name = "_lblLabels_18"
        '
        '_lblLabels_16
        '
        Me._lblLabels_16.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_16.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_16, "_lblLabels_16")
        Me._lblLabels_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_16.Name = "_lblLabels_16"
        '
        '_lblLabels_15
        '
        Me._lblLabels_15.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_15.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_15, "_lblLabels_15")
        Me._lblLabels_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_15.Name = "_lblLabels_15"
        '
        '_lblLabels_14
        '
        Me._lblLabels_14.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_14.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_14, "_lblLabels_14")
        Me._lblLabels_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_14.Name = "_lblLabels_14"
        '
        '_lblLabels_13
        '
        Me._lblLabels_13.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_13.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_13, "_lblLabels_13")
        Me._lblLabels_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_13.Name = "_lblLabels_13"
        '
        '_lblLabels_12
        '
        Me._lblLabels_12.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_12.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_12, "_lblLabels_12")
        Me._lblLabels_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_12.Name = "_lblLabels_12"
        '
        '_lblLabels_10
        '
        Me._lblLabels_10.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_10.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_10, "_lblLabels_10")
        Me._lblLabels_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_10.Name = "_lblLabels_10"
        '
        '_lblLabels_9
        '
        Me._lblLabels_9.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_9.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_9, "_lblLabels_9")
        Me._lblLabels_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_9.Name = "_lblLabels_9"
        '
        '_lblLabels_8
        '
        Me._lblLabels_8.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_8.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_8, "_lblLabels_8")
        Me._lblLabels_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_8.Name = "_lblLabels_8"
        '
        '_lblLabels_7
        '
        Me._lblLabels_7.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_7.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_7, "_lblLabels_7")
        Me._lblLabels_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_7.Name = "_lblLabels_7"
        '
        '_lblLabels_6
        '
        Me._lblLabels_6.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_6, "_lblLabels_6")
        Me._lblLabels_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_6.Name = "_lblLabels_6"
        '
        '_lblLabels_4
        '
        Me._lblLabels_4.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_4.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_4, "_lblLabels_4")
        Me._lblLabels_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_4.Name = "_lblLabels_4"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        '_lblLabels_11
        '
        Me._lblLabels_11.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_11, "_lblLabels_11")
        Me._lblLabels_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_11.Name = "_lblLabels_11"
        '
        '_lblLabels_5
        '
        Me._lblLabels_5.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_5.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_5, "_lblLabels_5")
        Me._lblLabels_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_5.Name = "_lblLabels_5"
        '
        '_lblLabels_3
        '
        Me._lblLabels_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_3, "_lblLabels_3")
        Me._lblLabels_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_3.Name = "_lblLabels_3"
        '
        '_lblLabels_2
        '
        Me._lblLabels_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_2.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_2, "_lblLabels_2")
        Me._lblLabels_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_2.Name = "_lblLabels_2"
        '
        '_lblLabels_1
        '
        Me._lblLabels_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_1, "_lblLabels_1")
        Me._lblLabels_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_1.Name = "_lblLabels_1"
        '
        '_lblLabels_0
        '
        Me._lblLabels_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_0, "_lblLabels_0")
        Me._lblLabels_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_0.Name = "_lblLabels_0"
        '
        'lstVerbs
        '
        Me.lstVerbs.FormattingEnabled = True
        resources.ApplyResources(Me.lstVerbs, "lstVerbs")
        Me.lstVerbs.Name = "lstVerbs"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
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
        '_1stSingPresz
        '
        Me._1stSingPresz.AcceptsReturn = True
        Me._1stSingPresz.BackColor = System.Drawing.SystemColors.Window
        Me._1stSingPresz.Cursor = System.Windows.Forms.Cursors.IBeam
        resources.ApplyResources(Me._1stSingPresz, "_1stSingPresz")
        Me._1stSingPresz.ForeColor = System.Drawing.SystemColors.WindowText
        Me._1stSingPresz.Name = "_1stSingPresz"
        '
        '_lblLabels_24
        '
        Me._lblLabels_24.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_24.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_24, "_lblLabels_24")
        Me._lblLabels_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_24.Name = "_lblLabels_24"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        '_lblLabels_40
        '
        Me._lblLabels_40.BackColor = System.Drawing.SystemColors.Control
        Me._lblLabels_40.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._lblLabels_40, "_lblLabels_40")
        Me._lblLabels_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblLabels_40.Name = "_lblLabels_40"
        '
        'frmLatinVerbsIndic
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.lstVerbs)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnShowAnswers)
        Me.Controls.Add(Me._1stSingPresz)
        Me.Controls.Add(Me._2ndSingPresz)
        Me.Controls.Add(Me._3rdSingPresz)
        Me.Controls.Add(Me._1stPlurPresz)
        Me.Controls.Add(Me._2ndPlurPresz)
        Me.Controls.Add(Me._3rdPlurPresz)
        Me.Controls.Add(Me._1stSingImperfz)
        Me.Controls.Add(Me._2ndSingImperfz)
        Me.Controls.Add(Me._3rdSingImperfz)
        Me.Controls.Add(Me._1stPlurImperfz)
        Me.Controls.Add(Me._2ndPlurImperfz)
        Me.Controls.Add(Me._3rdPlurImperfz)
        Me.Controls.Add(Me._1stSingFutz)
        Me.Controls.Add(Me._2ndSingFutz)
        Me.Controls.Add(Me._3rdSingFutz)
        Me.Controls.Add(Me._1stPlurFutz)
        Me.Controls.Add(Me._2ndPlurFutz)
        Me.Controls.Add(Me._3rdPlurFutz)
        Me.Controls.Add(Me._1stSingPerfz)
        Me.Controls.Add(Me._2ndSingPerfz)
        Me.Controls.Add(Me._3rdSingPerfz)
        Me.Controls.Add(Me._1stPlurPerfz)
        Me.Controls.Add(Me._2ndPlurPerfz)
        Me.Controls.Add(Me._3rdPlurPerfz)
        Me.Controls.Add(Me._1stSingPlupz)
        Me.Controls.Add(Me._2ndSingPlupz)
        Me.Controls.Add(Me._3rdSingPlupz)
        Me.Controls.Add(Me._1stPlurPlupz)
        Me.Controls.Add(Me._2ndPlurPlupz)
        Me.Controls.Add(Me._3rdPlurPlupz)
        Me.Controls.Add(Me._3rdPlurFutPerfz)
        Me.Controls.Add(Me._2ndPlurFutPerfz)
        Me.Controls.Add(Me._1stPlurFutPerfz)
        Me.Controls.Add(Me._3rdSingFutPerfz)
        Me.Controls.Add(Me._2ndSingFutPerfz)
        Me.Controls.Add(Me._1stSingFutPerfz)
        Me.Controls.Add(Me._1stSingFutPerf)
        Me.Controls.Add(Me._2ndSingFutPerf)
        Me.Controls.Add(Me._3rdSingFutPerf)
        Me.Controls.Add(Me._1stPlurFutPerf)
        Me.Controls.Add(Me._2ndPlurFutPerf)
        Me.Controls.Add(Me._3rdPlurFutPerf)
        Me.Controls.Add(Me._3rdPlurPlup)
        Me.Controls.Add(Me._2ndPlurPlup)
        Me.Controls.Add(Me._1stPlurPlup)
        Me.Controls.Add(Me._3rdSingPlup)
        Me.Controls.Add(Me._2ndSingPlup)
        Me.Controls.Add(Me._1stSingPlup)
        Me.Controls.Add(Me._3rdPlurPerf)
        Me.Controls.Add(Me._2ndPlurPerf)
        Me.Controls.Add(Me._1stPlurPerf)
        Me.Controls.Add(Me._3rdSingPerf)
        Me.Controls.Add(Me._2ndSingPerf)
        Me.Controls.Add(Me._1stSingPerf)
        Me.Controls.Add(Me._3rdPlurFut)
        Me.Controls.Add(Me._2ndPlurFut)
        Me.Controls.Add(Me._1stPlurFut)
        Me.Controls.Add(Me._3rdSingFut)
        Me.Controls.Add(Me._2ndSingFut)
        Me.Controls.Add(Me._1stSingFut)
        Me.Controls.Add(Me._3rdPlurImperf)
        Me.Controls.Add(Me._2ndPlurImperf)
        Me.Controls.Add(Me._1stPlurImperf)
        Me.Controls.Add(Me._3rdSingImperf)
        Me.Controls.Add(Me._2ndSingImperf)
        Me.Controls.Add(Me._1stSingImperf)
        Me.Controls.Add(Me._3rdPlurPres)
        Me.Controls.Add(Me._2ndPlurPres)
        Me.Controls.Add(Me._1stPlurPres)
        Me.Controls.Add(Me._3rdSingPres)
        Me.Controls.Add(Me._2ndSingPres)
        Me.Controls.Add(Me._1stSingPres)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me._lblLabels_122)
        Me.Controls.Add(Me._lblLabels_121)
        Me.Controls.Add(Me._lblLabels_120)
        Me.Controls.Add(Me._lblLabels_119)
        Me.Controls.Add(Me._lblLabels_118)
        Me.Controls.Add(Me._lblLabels_117)
        Me.Controls.Add(Me._lblLabels_116)
        Me.Controls.Add(Me._lblLabels_115)
        Me.Controls.Add(Me._lblLabels_114)
        Me.Controls.Add(Me._lblLabels_113)
        Me.Controls.Add(Me._lblLabels_112)
        Me.Controls.Add(Me._lblLabels_111)
        Me.Controls.Add(Me._lblLabels_110)
        Me.Controls.Add(Me._lblLabels_109)
        Me.Controls.Add(Me._lblLabels_108)
        Me.Controls.Add(Me._lblLabels_107)
        Me.Controls.Add(Me._lblLabels_106)
        Me.Controls.Add(Me._lblLabels_105)
        Me.Controls.Add(Me._lblLabels_104)
        Me.Controls.Add(Me._lblLabels_103)
        Me.Controls.Add(Me._lblLabels_102)
        Me.Controls.Add(Me._lblLabels_101)
        Me.Controls.Add(Me._lblLabels_100)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me._lblLabels_93)
        Me.Controls.Add(Me._lblLabels_92)
        Me.Controls.Add(Me._lblLabels_91)
        Me.Controls.Add(Me._lblLabels_90)
        Me.Controls.Add(Me._lblLabels_89)
        Me.Controls.Add(Me._lblLabels_88)
        Me.Controls.Add(Me._lblLabels_87)
        Me.Controls.Add(Me._lblLabels_86)
        Me.Controls.Add(Me._lblLabels_85)
        Me.Controls.Add(Me._lblLabels_84)
        Me.Controls.Add(Me._lblLabels_83)
        Me.Controls.Add(Me._lblLabels_82)
        Me.Controls.Add(Me._lblLabels_52)
        Me.Controls.Add(Me._lblLabels_40)
        Me.Controls.Add(Me._lblLabels_29)
        Me.Controls.Add(Me._lblLabels_28)
        Me.Controls.Add(Me._lblLabels_27)
        Me.Controls.Add(Me._lblLabels_22)
        Me.Controls.Add(Me._lblLabels_21)
        Me.Controls.Add(Me._lblLabels_39)
        Me.Controls.Add(Me._lblLabels_38)
        Me.Controls.Add(Me._lblLabels_37)
        Me.Controls.Add(Me._lblLabels_26)
        Me.Controls.Add(Me._lblLabels_25)
        Me.Controls.Add(Me._lblLabels_24)
        Me.Controls.Add(Me._lblLabels_36)
        Me.Controls.Add(Me._lblLabels_23)
        Me.Controls.Add(Me._lblLabels_20)
        Me.Controls.Add(Me._lblLabels_19)
        Me.Controls.Add(Me._lblLabels_18)
        Me.Controls.Add(Me._lblLabels_16)
        Me.Controls.Add(Me._lblLabels_15)
        Me.Controls.Add(Me._lblLabels_14)
        Me.Controls.Add(Me._lblLabels_13)
        Me.Controls.Add(Me._lblLabels_12)
        Me.Controls.Add(Me._lblLabels_10)
        Me.Controls.Add(Me._lblLabels_9)
        Me.Controls.Add(Me._lblLabels_8)
        Me.Controls.Add(Me._lblLabels_7)
        Me.Controls.Add(Me._lblLabels_6)
        Me.Controls.Add(Me._lblLabels_4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._lblLabels_11)
        Me.Controls.Add(Me._lblLabels_5)
        Me.Controls.Add(Me._lblLabels_3)
        Me.Controls.Add(Me._lblLabels_2)
        Me.Controls.Add(Me._lblLabels_1)
        Me.Controls.Add(Me._lblLabels_0)
        Me.Controls.Add(Me.Label3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLatinVerbsIndic"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
