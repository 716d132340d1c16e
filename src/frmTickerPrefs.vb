''' <summary>
''' Ticker preferences: background and text colour swatches (a click picks a new colour) and the
''' scroll speed. frmTicker fills the members before ShowDialog and reads them back on OK.
''' </summary>
Public Class frmTickerPrefs
    Inherits Form

    ''' <summary>
    ''' Each swatch panel's BackColor is the chosen colour itself, and the caller reads it back from
    ''' there.
    ''' </summary>
    Friend clrpnlTickerBackColor As New Panel
    Friend clrpnlTickerForeColor As New Panel
    Friend nudTickerSpeed As New NumericUpDown
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    Public Sub New()
        Text = "Ticker Preferences"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(230, 125)
        ' The rows are 30 pixels apart, at tops 12, 42 and 72, with the buttons below them at 95.
        AddRow("Background colour:", clrpnlTickerBackColor, 12)
        AddRow("Text colour:", clrpnlTickerForeColor, 42)
        AddRow("Scroll speed:", nudTickerSpeed, 72)
        ' A speed outside 1 to 20 assigned to Value raises an error, so the caller must keep
        ' within this range.
        nudTickerSpeed.Minimum = 1
        nudTickerSpeed.Maximum = 20
        ' Both swatches share one Click handler, which tells them apart by sender.
        For Each pnl As Panel In New Panel() {clrpnlTickerBackColor, clrpnlTickerForeColor}
            pnl.BorderStyle = BorderStyle.FixedSingle
            pnl.Cursor = Cursors.Hand
            AddHandler pnl.Click, AddressOf clrpnl_Click
        Next
        btnOK.Text = "OK"
        btnOK.DialogResult = Windows.Forms.DialogResult.OK
        btnOK.SetBounds(62, 95, 75, 23)
        btnCancel.Text = "Cancel"
        btnCancel.DialogResult = Windows.Forms.DialogResult.Cancel
        btnCancel.SetBounds(143, 95, 75, 23)
        Controls.AddRange(New Control() {btnOK, btnCancel})
        AcceptButton = btnOK
        CancelButton = btnCancel
    End Sub

    ''' <summary>
    ''' The label sits 3 pixels below Top, so for Top 42 it is at 45 and the control at 42.
    ''' </summary>
    Private Sub AddRow(ByVal Caption As String, ByVal Ctrl As Control, ByVal Top As Integer)
        Dim lbl As New Label
        lbl.Text = Caption
        lbl.SetBounds(12, Top + 3, 120, 17)
        Ctrl.SetBounds(138, Top, 80, 22)
        Controls.AddRange(New Control() {lbl, Ctrl})
    End Sub

    Private Sub clrpnl_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim pnl As Panel = CType(sender, Panel)
        Dim dlg As New ColorDialog
        ' The dialog opens on the current colour, and Cancel leaves the swatch unchanged.
        dlg.Color = pnl.BackColor
        If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then pnl.BackColor = dlg.Color
    End Sub
End Class
