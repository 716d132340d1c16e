Imports System.Data.SQLite

''' <summary>
''' A read-only recordset in the manner of DAO over one SQLite query: it holds the query's rows,
''' stands on the first one after Open, and MoveNext walks forward until EOF. Fields are found by
''' position or by column name, the name in any case.
''' </summary>
Public Class SQLiteDAOReplacement

    ''' <summary>
    ''' Each Field is built afresh on every access, from the column name and the value in the row
    ''' the recordset stands on at that moment.
    ''' </summary>
    Public Class Field
        Public ReadOnly Name As String
        Public ReadOnly Value As Object

        Public Sub New(ByVal Name As String, ByVal Value As Object)
            Me.Name = Name
            Me.Value = Value
        End Sub
    End Class

    Public Class FieldCollection
        Private ReadOnly rs As SQLiteDAOReplacement

        Public Sub New(ByVal rs As SQLiteDAOReplacement)
            Me.rs = rs
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return rs.Table.Columns.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Index As Integer) As Field
            Get
                ' The value comes from the row at Position, so callers check EOF first; past the
                ' last row there is no row to index.
                Return New Field(rs.Table.Columns(Index).ColumnName, rs.Table.Rows(rs.Position)(Index))
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal Name As String) As Field
            Get
                ' The name lookup ignores case, as DataColumnCollection does, and an unknown name
                ' yields no column, so reading Ordinal then throws.
                Return Item(rs.Table.Columns(Name).Ordinal)
            End Get
        End Property
    End Class

    Private ReadOnly Table As New DataTable
    ''' <summary>
    ''' Starting at 0 puts a new recordset on its first row. With no rows, EOF is true at once.
    ''' </summary>
    Private Position As Integer = 0
    Public ReadOnly Fields As FieldCollection

    ''' <summary>
    ''' Only Open constructs instances, so Fields always points back at its owner.
    ''' </summary>
    Private Sub New()
        Fields = New FieldCollection(Me)
    End Sub

    Public Shared Function Open(ByVal Connection As SQLiteConnection, ByVal Sql As String) As SQLiteDAOReplacement
        Dim rs As New SQLiteDAOReplacement
        Using cmd As New SQLiteCommand(Sql, Connection)
            Using rdr As SQLiteDataReader = cmd.ExecuteReader()
                For i As Integer = 0 To rdr.FieldCount - 1
                    ' Typing every column as Object keeps each SQLite value as the reader returns
                    ' it. Two result columns with the same name, in any case, make Add throw.
                    rs.Table.Columns.Add(rdr.GetName(i), GetType(Object))
                Next
                ' The buffer is reused on every pass because Rows.Add takes the values into a new
                ' row.
                Dim values(rdr.FieldCount - 1) As Object
                While rdr.Read()
                    rdr.GetValues(values)
                    rs.Table.Rows.Add(values)
                End While
            End Using
        End Using
        ' The reader and command are disposed here, and the rows stay in Table.
        Return rs
    End Function

    Public ReadOnly Property EOF() As Boolean
        Get
            ' With 3 rows, positions 0 to 2 are readable, and the third MoveNext makes Position 3,
            ' which is EOF.
            Return Position >= Table.Rows.Count
        End Get
    End Property

    Public Sub MoveNext()
        Position += 1
    End Sub

    Public Sub Close()
        ' This removes the rows but keeps the columns and Position, so EOF turns true and
        ' Fields.Count still counts columns.
        Table.Clear()
    End Sub

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Field
        Get
            Return Fields(Index)
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Name As String) As Field
        Get
            Return Fields(Name)
        End Get
    End Property

End Class
