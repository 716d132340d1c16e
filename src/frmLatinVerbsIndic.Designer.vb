Partial Class frmLatinVerbsIndic
    Inherits System.Windows.Forms.Form

    Public WithEvents _1stPlurImperfz As System.Windows.Forms.TextBox
    Public WithEvents _2ndPlurImperfz As System.Windows.Forms.TextBox
    Public WithEvents _3rdPlurImperfz As System.Windows.Forms.TextBox
    Public WithEvents _1stSingFutz As System.Windows.Forms.TextBox
    Public WithEvents _2ndSingFutz As System.Windows.Forms.TextBox
    Public WithEvents _3rdSingFutz As System.Windows.Forms.TextBox
    Public WithEvents _1stPlurFutz As System.Windows.Forms.TextBox
    Public WithEvents _2ndPlurFutz As System.Windows.Forms.TextBox
    Public WithEvents _3rdPlurFutz As System.Windows.Forms.TextBox
    Public WithEvents _1stSingPerfz As System.Windows.Forms.TextBox
    Public WithEvents _2ndSingPerfz As System.Windows.Forms.TextBox
    Public WithEvents _3rdSingPerfz As System.Windows.Forms.TextBox
    Public WithEvents _1stPlurPerfz As System.Windows.Forms.TextBox
    Public WithEvents _2ndPlurPerfz As System.Windows.Forms.TextBox
    Public WithEvents _3rdPlurPerfz As System.Windows.Forms.TextBox
    Public WithEvents _1stSingPlupz As System.Windows.Forms.TextBox
    Public WithEvents _2ndSingPlupz As System.Windows.Forms.TextBox
    Public WithEvents _3rdSingPlupz As System.Windows.Forms.TextBox
    Public WithEvents _1stPlurPlupz As System.Windows.Forms.TextBox
    Public WithEvents _2ndPlurPlupz As System.Windows.Forms.TextBox
    Public WithEvents _3rdPlurPlupz As System.Windows.Forms.TextBox
    Public WithEvents _3rdPlurFutPerfz As System.Windows.Forms.TextBox
    Public WithEvents _2ndPlurFutPerfz As System.Windows.Forms.TextBox
    Public WithEvents _1stPlurFutPerfz As System.Windows.Forms.TextBox
    Public WithEvents _3rdSingFutPerfz As System.Windows.Forms.TextBox
    Public WithEvents _2ndSingFutPerfz As System.Windows.Forms.TextBox
    Public WithEvents _1stSingFutPerfz As System.Windows.Forms.TextBox
    Public WithEvents _1stSingFutPerf As System.Windows.Forms.TextBox
    Public WithEvents _2ndSingFutPerf As System.Windows.Forms.TextBox
    Public WithEvents _3rdSingFutPerf As System.Windows.Forms.TextBox
    Public WithEvents _1stPlurFutPerf As System.Windows.Forms.TextBox
    Public WithEvents _2ndPlurFutPerf As System.Windows.Forms.TextBox
    Public WithEvents _3rdPlurFutPerf As System.Windows.Forms.TextBox
    Public WithEvents _3rdPlurPlup As System.Windows.Forms.TextBox
    Public WithEvents _2ndPlurPlup As System.Windows.Forms.TextBox
End Class
