Imports System.Data.SQLite
''' <summary>
''' Grid editor for a whole table named in ComboBox1. Edits are written back when the table is
''' switched or the form closes.
''' </summary>
Public Class frmAdvancedEdit

    Dim da As SQLiteDataAdapter
    Dim ds As DataSet

    Dim Initialized As Boolean = False

    Private Sub frmAdvancedEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Nothing to write if no table has been loaded yet, or if nothing changed (a table without
        ' a key, such as Settings, gives no update command). Edited rows were ended as their cells
        ' were; the new row the grid began on entering its last row is cancelled first.
        If da IsNot Nothing And ds IsNot Nothing Then Me.BindingContext(dgv.DataSource).CancelCurrentEdit()
        If da IsNot Nothing And ds IsNot Nothing AndAlso ds.HasChanges Then
            ' Update the database
            Dim obuilder As New SQLiteCommandBuilder(da)
            da.UpdateCommand = obuilder.GetUpdateCommand()
            da.DeleteCommand = obuilder.GetDeleteCommand()
            da.InsertCommand = obuilder.GetInsertCommand()
            ' Mono's grid also adds a blank row to the table when its last row is entered.
            For Each r As DataRow In ds.Tables(0).Select("", "", DataViewRowState.Added)
                If r.ItemArray.All(Function(v) IsDBNull(v)) Then ds.Tables(0).Rows.Remove(r)
            Next
            da.Update(ds)
        End If
        ' Refresh the owner's lists because raw edits may add, rename or remove stacks and
        ' languages.
        CType(Me.Owner, frmSollaNo).doRefillLanguageList()
        CType(Me.Owner, frmSollaNo).doRefreshStackList()
    End Sub

    Private Sub frmAdvancedEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateDisplay()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Skipped while there is no owner, since UpdateDisplay needs the owner's connection.
        If Me.Owner IsNot Nothing Then UpdateDisplay()
    End Sub

    Private Sub UpdateDisplay()
        ' Save edits to the previous table before the adapter is replaced, without the grid's new row.
        If da IsNot Nothing And ds IsNot Nothing Then Me.BindingContext(dgv.DataSource).CancelCurrentEdit()
        If da IsNot Nothing And ds IsNot Nothing AndAlso ds.HasChanges Then
            ' Update the database
            Dim obuilder As New SQLiteCommandBuilder(da)
            da.UpdateCommand = obuilder.GetUpdateCommand()
            da.DeleteCommand = obuilder.GetDeleteCommand()
            da.InsertCommand = obuilder.GetInsertCommand()
            ' Mono's grid also adds a blank row to the table when its last row is entered.
            For Each r As DataRow In ds.Tables(0).Select("", "", DataViewRowState.Added)
                If r.ItemArray.All(Function(v) IsDBNull(v)) Then ds.Tables(0).Rows.Remove(r)
            Next
            da.Update(ds)
        End If

        ' ComboBox1.Text must name an existing table, or Fill throws.
        da = New SQLiteDataAdapter("SELECT * FROM " & ComboBox1.Text, CType(Me.Owner, frmSollaNo).VocabDatabase)
        ds = New DataSet
        da.Fill(ds)
        dgv.DataSource = ds.Tables(0).DefaultView
        dgv.RowHeadersVisible = False
        dgv.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        dgv.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        dgv.AutoResizeColumns()
        dgv.AutoResizeRows()
        For i = 0 To dgv.Columns.Count - 1
            ' This is a substring match in any case, so ID, StackID and even Width become
            ' read-only.
            If dgv.Columns.Item(i).Name.ToUpper.Contains("ID") Then dgv.Columns.Item(i).ReadOnly = True
        Next
    End Sub

    Private Sub dgv_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellEndEdit
        ' Mono's grid ends a row's edit only when its position moves, and cancels it when the new
        ' row is entered, so each cell's edit ends the row's.
        Me.BindingContext(dgv.DataSource).EndCurrentEdit()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
