''' <summary>
''' Placeholder until its issue lands: a plain form with the members its callers use.
''' </summary>
Public Class frmTickerPrefs
    Inherits Form

    Friend clrpnlTickerBackColor As New Panel
    Friend clrpnlTickerForeColor As New Panel
    Friend nudTickerSpeed As New NumericUpDown
End Class
