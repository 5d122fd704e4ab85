Imports Mono.Data.Sqlite

' The table adapters of brimelinDataSet. They read and write the SQLite database G_DatabaseName in
' the program's folder through Mono.Data.Sqlite; the tables are made from brimelin.sql on first use.
Namespace brimelinDataSetTableAdapters

    ''' <summary>
    ''' Base adapter for both tables: Fill and Update take the table name and columns from the
    ''' DataTable passed in, so the two subclasses add nothing of their own.
    ''' </summary>
    Public MustInherit Class SqliteTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' When True, Fill empties the table first, so rows read again are not added after the old
        ''' ones.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        ''' <summary>
        ''' The caller owns the returned open connection and must dispose it. The schema script in
        ''' brimelin.sql runs on every open, so it must succeed against tables it has already made.
        ''' </summary>
        Friend Shared Function OpenConnection() As SqliteConnection
            Dim Connection As New SqliteConnection("Data Source=" & IO.Path.Combine(G_CurrentWorkingDirectory, G_DatabaseName))
            Connection.Open()
            Using Schema As New SqliteCommand(IO.File.ReadAllText(IO.Path.Combine(G_CurrentWorkingDirectory, "brimelin.sql")), Connection)
                Schema.ExecuteNonQuery()
            End Using
            Return Connection
        End Function

        ''' <summary>
        ''' Reads every column of the database table named like the DataTable and returns the number
        ''' of rows the adapter loaded; each call opens and closes its own connection.
        ''' </summary>
        Public Function Fill(ByVal Table As DataTable) As Integer
            If ClearBeforeFill Then Table.Clear()
            Using Connection As SqliteConnection = OpenConnection(),
                  Adapter As New SqliteDataAdapter("SELECT * FROM """ & Table.TableName & """", Connection)
                Return Adapter.Fill(Table)
            End Using
        End Function

        ' Writes the rows of Table in one state to the database; a row is found by its "Material Name".
        Friend Function Update(ByVal Table As DataTable, ByVal State As DataViewRowState, ByVal Connection As SqliteConnection) As Integer
            ' The position of each name here fixes its parameter number, and Row(I) below relies
            ' on the same column order.
            Dim Names As New List(Of String)
            For Each Column As DataColumn In Table.Columns
                Names.Add("""" & Column.ColumnName & """")
            Next
            Dim Sql As String
            Select Case State
                Case DataViewRowState.Added
                    ' Example: a table T with columns A and B gives INSERT INTO "T" ("A", "B")
                    ' VALUES (@p0, @p1).
                    Sql = "INSERT INTO """ & Table.TableName & """ (" & String.Join(", ", Names) & ") VALUES (" &
                          String.Join(", ", Names.Select(Function(Name, I) "@p" & I)) & ")"
                Case DataViewRowState.ModifiedCurrent
                    Sql = "UPDATE """ & Table.TableName & """ SET " &
                          String.Join(", ", Names.Select(Function(Name, I) Name & " = @p" & I)) & " WHERE ""Material Name"" = @key"
                ' Any state other than Added or ModifiedCurrent builds a DELETE, and Deleted is
                ' the only other state UpdateAll passes.
                Case Else
                    Sql = "DELETE FROM """ & Table.TableName & """ WHERE ""Material Name"" = @key"
            End Select
            ' The empty filter and sort return every row in the given state; deleted rows are
            ' returned only when State is Deleted.
            Dim Rows As DataRow() = Table.Select("", "", State)
            For Each Row As DataRow In Rows
                Using Command As New SqliteCommand(Sql, Connection)
                    ' A deleted row has no current values to read, so only the key is bound for
                    ' it.
                    If State <> DataViewRowState.Deleted Then
                        For I As Integer = 0 To Names.Count - 1
                            Command.Parameters.AddWithValue("@p" & I, Row(I))
                        Next
                    End If
                    ' An added row has no original version, so it gets no key.
                    If State <> DataViewRowState.Added Then
                        Command.Parameters.AddWithValue("@key", Row("Material Name", DataRowVersion.Original))
                    End If
                    Command.ExecuteNonQuery()
                End Using
            Next
            ' The count is of rows sent, not of database rows changed; a key that matches nothing
            ' still counts.
            Return Rows.Length
        End Function

    End Class

    Public Class EngConstTableAdapter
        Inherits SqliteTableAdapter
    End Class

    Public Class StrengthTableAdapter
        Inherits SqliteTableAdapter
    End Class

    Public Class TableAdapterManager
        Inherits System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property Connection As IDbConnection
        Public Property EngConstTableAdapter As EngConstTableAdapter
        Public Property StrengthTableAdapter As StrengthTableAdapter
        Public Property UpdateOrder As UpdateOrderOption

        ' Writes the added, changed and deleted rows of each table that has an adapter here, in UpdateOrder.
        Public Function UpdateAll(ByVal dataSet As brimelinDataSet) As Integer
            ' With neither adapter set there is nothing to write.
            If EngConstTableAdapter Is Nothing AndAlso StrengthTableAdapter Is Nothing Then
                Throw New ArgumentException("TableAdapterManager contains no TableAdapter.")
            End If
            Dim Order As DataViewRowState() = {DataViewRowState.Added, DataViewRowState.ModifiedCurrent, DataViewRowState.Deleted}
            If UpdateOrder = UpdateOrderOption.UpdateInsertDelete Then
                Order = {DataViewRowState.ModifiedCurrent, DataViewRowState.Added, DataViewRowState.Deleted}
            End If
            Dim Count As Integer = 0
            ' Both tables share one connection and transaction, so a failure before Commit leaves
            ' neither table changed, and AcceptChanges is then skipped, so the pending changes
            ' remain for another try.
            Using Connection As SqliteConnection = SqliteTableAdapter.OpenConnection(),
                  Transaction As SqliteTransaction = Connection.BeginTransaction()
                For Each State As DataViewRowState In Order
                    If EngConstTableAdapter IsNot Nothing Then Count += EngConstTableAdapter.Update(dataSet.EngConst, State, Connection)
                    If StrengthTableAdapter IsNot Nothing Then Count += StrengthTableAdapter.Update(dataSet.Strength, State, Connection)
                Next
                Transaction.Commit()
            End Using
            ' This runs only after the commit succeeds. It marks the rows unchanged and drops
            ' deleted rows, and only tables that were written are touched.
            If EngConstTableAdapter IsNot Nothing Then dataSet.EngConst.AcceptChanges()
            If StrengthTableAdapter IsNot Nothing Then dataSet.Strength.AcceptChanges()
            Return Count
        End Function

    End Class

End Namespace
