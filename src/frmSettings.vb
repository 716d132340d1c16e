Imports System.Data.SQLite

''' <summary>
''' Settings and preferences: edits the one Settings row of the owner's VocabDatabase. The form is
''' built before the database opens, so Init fills the controls once the Owner is set; it runs
''' again each time the dialog shows, so a cancelled edit is not shown the next time.
''' </summary>
Public Class frmSettings
    Inherits Form

    ''' <summary>
    ''' Only the colour panels and the buttons are declared WithEvents, because their Click handlers
    ''' are bound with Handles. The other controls are only read and written by Init and
    ''' btnOK_Click.
    ''' </summary>
    Friend cmbDefaultLanguage As New ComboBox
    Friend chkProgressInsteadOfCount As New CheckBox
    Friend WithEvents pnlStackListColor1 As New Panel
    Friend WithEvents pnlStackListColor2 As New Panel
    Friend nudDaysBeforeStale As New NumericUpDown
    Friend nudDoNotPickFromLastX As New NumericUpDown
    Friend txtL1Name As New TextBox
    Friend cmbFontName As New ComboBox
    Friend nudFontSize As New NumericUpDown
    Friend cmbFontNameAnswers As New ComboBox
    Friend nudFontSizeAnswers As New NumericUpDown
    Friend cmbMatchingMode As New ComboBox
    Friend WithEvents pnlMatchingQRGB As New Panel
    Friend WithEvents pnlMatchingARGB As New Panel
    Friend WithEvents btnOK As New Button
    Friend WithEvents btnCancel As New Button

    ''' <summary>
    ''' Holds the top of the next row. AddRow moves it down 28 pixels per row, and the constructor
    ''' uses the final value to place the buttons and size the dialog: with ten rows it ends at 292,
    ''' so the buttons sit at 300 and the client height is 334.
    ''' </summary>
    Private NextTop As Integer = 12

    Public Sub New()
        Name = "frmSettings"
        Text = "Settings and preferences"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent

        cmbDefaultLanguage.DropDownStyle = ComboBoxStyle.DropDownList
        chkProgressInsteadOfCount.Text = "Show progress in % instead of words left"
        chkProgressInsteadOfCount.Width = 260
        ' Init assigns stored values straight to Value, and NumericUpDown throws when a value is
        ' outside Minimum to Maximum. With the default Minimum of 0, the stored days must lie in 0
        ' to 3650.
        nudDaysBeforeStale.Maximum = 3650
        nudDoNotPickFromLastX.Maximum = 100
        txtL1Name.Width = 160
        cmbMatchingMode.DropDownStyle = ComboBoxStyle.DropDownList
        ' The position of each entry is what gets stored: index 0 saves MatchingMode 0 and index 1
        ' saves 1, and Init selects by the same index.
        cmbMatchingMode.Items.AddRange(New String() {"English words ask", "Foreign words ask"})
        cmbMatchingMode.Width = 160
        ' Both font boxes keep the default editable style, so Init can set a stored font name
        ' through Text even when that family is not in this list.
        For Each cmb As ComboBox In New ComboBox() {cmbFontName, cmbFontNameAnswers}
            For Each ff As FontFamily In FontFamily.Families
                cmb.Items.Add(ff.Name)
            Next
            cmb.Width = 160
        Next
        For Each nud As NumericUpDown In New NumericUpDown() {nudFontSize, nudFontSizeAnswers}
            ' Sizes are held to one decimal place between 6 and 72. A stored size outside that
            ' range makes Init throw when it sets Value.
            nud.DecimalPlaces = 1
            nud.Minimum = 6
            nud.Maximum = 72
        Next
        For Each nud As NumericUpDown In New NumericUpDown() {nudDaysBeforeStale, nudDoNotPickFromLastX, nudFontSize, nudFontSizeAnswers}
            nud.Width = 60
        Next
        ' Each panel's BackColor is the colour value itself. btnOK_Click saves it as ToArgb, and
        ' pnlColor_Click changes it.
        For Each pnl As Panel In New Panel() {pnlStackListColor1, pnlStackListColor2, pnlMatchingQRGB, pnlMatchingARGB}
            pnl.BorderStyle = BorderStyle.FixedSingle
            pnl.Size = New Size(40, 20)
            pnl.Cursor = Cursors.Hand
        Next

        ' The order of these calls is the order of the rows on screen.
        AddRow("Default language at start:", cmbDefaultLanguage)
        AddRow("Stack list:", chkProgressInsteadOfCount)
        AddRow("Stack list colours:", pnlStackListColor1, pnlStackListColor2)
        AddRow("Days before a mastered stack needs review:", nudDaysBeforeStale)
        AddRow("Do not ask again within the last words:", nudDoNotPickFromLastX)
        AddRow("Name of your own language:", txtL1Name)
        AddRow("Font of the words:", cmbFontName, nudFontSize)
        AddRow("Font of the answers:", cmbFontNameAnswers, nudFontSizeAnswers)
        AddRow("Word Match:", cmbMatchingMode)
        AddRow("Word Match colours (ask, answer):", pnlMatchingQRGB, pnlMatchingARGB)

        btnOK.Text = "OK"
        btnCancel.Text = "Cancel"
        btnOK.Location = New Point(350, NextTop + 8)
        btnCancel.Location = New Point(432, NextTop + 8)
        Controls.Add(btnOK)
        Controls.Add(btnCancel)
        ' Enter presses OK and Esc presses Cancel, so both keys run the Click handlers below.
        AcceptButton = btnOK
        CancelButton = btnCancel
        ClientSize = New Size(520, NextTop + 42)
    End Sub

    ''' <summary>
    ''' Puts a caption and its controls on the next line of the dialog.
    ''' </summary>
    Private Sub AddRow(ByVal Caption As String, ByVal ParamArray Ctrls() As Control)
        Dim lbl As New Label
        lbl.Text = Caption
        lbl.AutoSize = True
        lbl.Location = New Point(12, NextTop + 3)
        Controls.Add(lbl)
        ' Controls normally start at x 270, leaving room for the longest caption.
        Dim Left As Integer = 270
        ' The check box carries its own text, so it starts nearer the caption at x 120.
        If Ctrls(0) Is chkProgressInsteadOfCount Then Left = 120
        For Each c As Control In Ctrls
            c.Location = New Point(Left, NextTop)
            Controls.Add(c)
            ' Each control sits 6 pixels right of the one before. For example, the 160-wide font
            ' box at 270 puts the size box at 436.
            Left += c.Width + 6
        Next
        NextTop += 28
    End Sub

    ''' <summary>
    ''' Fills the controls from the Settings row: colours are ARGB integers, ProgressInsteadOfCount
    ''' is 1 or 0, font sizes are numbers.
    ''' </summary>
    Public Sub Init()
        ' Owner must already be a frmSollaNo. With no Owner, reading VocabDatabase from Nothing
        ' throws.
        Dim VocabDatabase As SQLiteConnection = CType(Owner, frmSollaNo).VocabDatabase
        cmbDefaultLanguage.Items.Clear()
        ' The empty first entry lets no default language be chosen.
        cmbDefaultLanguage.Items.Add("")
        Dim rdr As SQLiteDataReader = New SQLiteCommand("SELECT DISTINCT StackLanguage FROM Stacks ORDER BY StackLanguage", VocabDatabase).ExecuteReader
        While rdr.Read
            cmbDefaultLanguage.Items.Add(rdr("StackLanguage").ToString)
        End While
        rdr.Close()

        ' Only the first Settings row is read; if there is none, the controls keep their previous
        ' values.
        rdr = New SQLiteCommand("SELECT * FROM Settings", VocabDatabase).ExecuteReader
        If rdr.Read Then
            ' A default language whose stacks are gone stays choosable.
            If Not cmbDefaultLanguage.Items.Contains(rdr("DefaultStacksLanguage").ToString) Then cmbDefaultLanguage.Items.Add(rdr("DefaultStacksLanguage").ToString)
            cmbDefaultLanguage.SelectedItem = rdr("DefaultStacksLanguage").ToString
            ' The box is ticked only when the stored text is exactly "1".
            chkProgressInsteadOfCount.Checked = rdr("ProgressInsteadOfCount").ToString = "1"
            ' Colours are stored as signed integers, because opaque colours have the top bit set.
            ' FromArgb restores the alpha along with red, green and blue.
            pnlStackListColor1.BackColor = Color.FromArgb(Integer.Parse(rdr("StackListColor1").ToString))
            pnlStackListColor2.BackColor = Color.FromArgb(Integer.Parse(rdr("StackListColor2").ToString))
            nudDaysBeforeStale.Value = Integer.Parse(rdr("DaysBeforeStale").ToString)
            nudDoNotPickFromLastX.Value = Integer.Parse(rdr("DoNotPickFromLastX").ToString)
            txtL1Name.Text = rdr("L1Name").ToString
            cmbFontName.Text = rdr("FontName").ToString
            nudFontSize.Value = CDec(Single.Parse(rdr("FontSize").ToString))
            cmbFontNameAnswers.Text = rdr("FontNameAnswers").ToString
            nudFontSizeAnswers.Value = CDec(Single.Parse(rdr("FontSizeAnswers").ToString))
            ' The stored mode must be 0 or 1, since only two items exist; any other value throws.
            cmbMatchingMode.SelectedIndex = Integer.Parse(rdr("MatchingMode").ToString)
            pnlMatchingQRGB.BackColor = Color.FromArgb(Integer.Parse(rdr("MatchingQRGB").ToString))
            pnlMatchingARGB.BackColor = Color.FromArgb(Integer.Parse(rdr("MatchingARGB").ToString))
        End If
        rdr.Close()
    End Sub

    ''' <summary>
    ''' VisibleChanged fires both when the dialog shows and when it hides. Reloading only on show
    ''' throws away edits that were never saved.
    ''' </summary>
    Private Sub frmSettings_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Visible Then Init()
    End Sub

    ''' <summary>
    ''' One handler serves all four swatches, and sender tells which one was clicked. The dialog
    ''' opens on the current colour, and cancelling it leaves the swatch unchanged.
    ''' </summary>
    Private Sub pnlColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pnlStackListColor1.Click, pnlStackListColor2.Click, pnlMatchingQRGB.Click, pnlMatchingARGB.Click
        Dim pnl As Panel = CType(sender, Panel)
        Dim dlg As New ColorDialog
        dlg.Color = pnl.BackColor
        If dlg.ShowDialog(Me) = DialogResult.OK Then pnl.BackColor = dlg.Color
    End Sub

    ''' <summary>
    ''' The UPDATE has no WHERE clause, so every row of Settings receives these values. Nothing is
    ''' written to the database until OK is pressed.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Dim cmd As New SQLiteCommand("UPDATE Settings SET DefaultStacksLanguage = @DefaultStacksLanguage, ProgressInsteadOfCount = @ProgressInsteadOfCount, " &
            "StackListColor1 = @StackListColor1, StackListColor2 = @StackListColor2, DaysBeforeStale = @DaysBeforeStale, DoNotPickFromLastX = @DoNotPickFromLastX, " &
            "L1Name = @L1Name, FontName = @FontName, FontSize = @FontSize, FontNameAnswers = @FontNameAnswers, FontSizeAnswers = @FontSizeAnswers, " &
            "MatchingMode = @MatchingMode, MatchingARGB = @MatchingARGB, MatchingQRGB = @MatchingQRGB", CType(Owner, frmSollaNo).VocabDatabase)
        cmd.Parameters.AddWithValue("@DefaultStacksLanguage", cmbDefaultLanguage.Text)
        ' The check box is stored as 1 or 0, which is exactly what Init's comparison with "1"
        ' expects.
        cmd.Parameters.AddWithValue("@ProgressInsteadOfCount", IIf(chkProgressInsteadOfCount.Checked, 1, 0))
        cmd.Parameters.AddWithValue("@StackListColor1", pnlStackListColor1.BackColor.ToArgb)
        cmd.Parameters.AddWithValue("@StackListColor2", pnlStackListColor2.BackColor.ToArgb)
        cmd.Parameters.AddWithValue("@DaysBeforeStale", CInt(nudDaysBeforeStale.Value))
        cmd.Parameters.AddWithValue("@DoNotPickFromLastX", CInt(nudDoNotPickFromLastX.Value))
        cmd.Parameters.AddWithValue("@L1Name", txtL1Name.Text)
        cmd.Parameters.AddWithValue("@FontName", cmbFontName.Text)
        cmd.Parameters.AddWithValue("@FontSize", CDbl(nudFontSize.Value))
        cmd.Parameters.AddWithValue("@FontNameAnswers", cmbFontNameAnswers.Text)
        cmd.Parameters.AddWithValue("@FontSizeAnswers", CDbl(nudFontSizeAnswers.Value))
        ' If nothing is selected this stores -1, and Init later assigns -1, which simply clears
        ' the selection.
        cmd.Parameters.AddWithValue("@MatchingMode", cmbMatchingMode.SelectedIndex)
        cmd.Parameters.AddWithValue("@MatchingARGB", pnlMatchingARGB.BackColor.ToArgb)
        cmd.Parameters.AddWithValue("@MatchingQRGB", pnlMatchingQRGB.BackColor.ToArgb)
        cmd.ExecuteNonQuery()
        ' Closing here does not keep the edits on screen for next time, because Init reloads from
        ' the database when the dialog shows again.
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' Cancel only closes the dialog. Edits are dropped because Init reloads the stored row
        ' when the dialog next shows.
        Close()
    End Sub
End Class
