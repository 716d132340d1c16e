Partial Class frmLatinIrregularVerbsIndic
    Inherits System.Windows.Forms.Form

    Public WithEvents _3rdSingImperfz As TextBox
    Public WithEvents _1stPlurImperfz As TextBox
    Public WithEvents _2ndPlurImperfz As TextBox
    Public WithEvents _3rdPlurImperfz As TextBox
    Public WithEvents _1stSingFutz As TextBox
    Public WithEvents _2ndSingFutz As TextBox
    Public WithEvents _3rdSingFutz As TextBox
    Public WithEvents _1stPlurFutz As TextBox
    Public WithEvents _2ndPlurFutz As TextBox
    Public WithEvents _3rdPlurFutz As TextBox
    Public WithEvents _1stSingPerfz As TextBox
    Public WithEvents _2ndSingPerfz As TextBox
    Public WithEvents _3rdSingPerfz As TextBox
    Public WithEvents _1stPlurPerfz As TextBox
    Public WithEvents _2ndPlurPerfz As TextBox
    Public WithEvents _3rdPlurPerfz As TextBox
    Public WithEvents _1stSingPlupz As TextBox
    Public WithEvents _2ndSingPlupz As TextBox
    Public WithEvents _3rdSingPlupz As TextBox
    Public WithEvents _1stPlurPlupz As TextBox
    Public WithEvents _2ndPlurPlupz As TextBox
    Public WithEvents _3rdPlurPlupz As TextBox
    Public WithEvents _3rdPlurFutPerfz As TextBox
    Public WithEvents _2ndPlurFutPerfz As TextBox
    Public WithEvents _1stPlurFutPerfz As TextBox
    Public WithEvents _3rdSingFutPerfz As TextBox
    Public WithEvents _2ndSingFutPerfz As TextBox
    Public WithEvents _1stSingFutPerfz As TextBox
    Public WithEvents _1stSingFutPerf As TextBox
    Public WithEvents _2ndSingFutPerf As TextBox
    Public WithEvents _3rdSingFutPerf As TextBox
    Public WithEvents _1stPlurFutPerf As TextBox
    Public WithEvents _2ndPlurFutPerf As TextBox
    Public WithEvents _3rdPlurFutPerf As TextBox
    Public WithEvents _3rdPlurPlup As TextBox
End Class
