' Stands in for System.Data.OleDb.OleDbCommandBuilder over the Jet 4.0 provider: builds the
' INSERT, UPDATE and DELETE of a one-table SELECT for SQLite, finding rows by the table's key.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace OleDb

    Public Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            ' Rows are found by their key alone (no comparison of every original value).
            ConflictOption = ConflictOption.OverwriteChanges
            DataAdapter = adapter
        End Sub

        ''' <summary>The columns of the SELECT. A column counts as key only when the SELECT holds
        ''' the table's whole primary key, so a partial key never matches several rows; the extra
        ''' key columns SQLite reports for other tables of a join are left out.</summary>
        Protected Overrides Function GetSchemaTable(sourceCommand As DbCommand) As DataTable
            Dim schema As DataTable
            Using reader = sourceCommand.ExecuteReader(CommandBehavior.SchemaOnly Or CommandBehavior.KeyInfo)
                schema = reader.GetSchemaTable()
            End Using
            For i = schema.Rows.Count - 1 To 0 Step -1
                If CBool(schema.Rows(i)("IsHidden")) Then schema.Rows.RemoveAt(i)
            Next
            For Each table In schema.Rows.Cast(Of DataRow).Select(Function(r) r("BaseTableName").ToString()).Distinct().ToList()
                Dim key As New List(Of String)
                Using c As New SqliteCommand("PRAGMA table_info(""" & table.Replace("""", """""") & """)", DirectCast(sourceCommand.Connection, SqliteConnection))
                    Using r = c.ExecuteReader()
                        While r.Read()
                            If CInt(r("pk")) > 0 Then key.Add(r("name").ToString())
                        End While
                    End Using
                End Using
                Dim rows = schema.Rows.Cast(Of DataRow).Where(Function(r) r("BaseTableName").ToString() = table).ToList()
                Dim whole = key.Count > 0 AndAlso key.All(Function(k) rows.Any(Function(r) String.Equals(r("BaseColumnName").ToString(), k, StringComparison.OrdinalIgnoreCase)))
                For Each r In rows
                    Dim isKey = whole AndAlso key.Contains(r("BaseColumnName").ToString(), StringComparer.OrdinalIgnoreCase)
                    r("IsKey") = isKey
                    r("IsUnique") = isKey AndAlso key.Count = 1
                Next
            Next
            Return schema
        End Function

        Public Shadows Function GetUpdateCommand() As DbCommand
            Return JetSql.Guard(DataAdapter.SelectCommand.Connection, Function() MyBase.GetUpdateCommand())
        End Function

        Public Shadows Function GetInsertCommand() As DbCommand
            Return JetSql.Guard(DataAdapter.SelectCommand.Connection, Function() MyBase.GetInsertCommand())
        End Function

        Public Shadows Function GetDeleteCommand() As DbCommand
            Return JetSql.Guard(DataAdapter.SelectCommand.Connection, Function() MyBase.GetDeleteCommand())
        End Function

        Protected Overrides Sub ApplyParameterInfo(parameter As DbParameter, row As DataRow, statementType As StatementType, whereClause As Boolean)
            ' The column's type, set each time: the builder reuses parameter objects for other
            ' columns, and Mono.Data.Sqlite would keep binding by the type of an earlier value.
            If Not IsDBNull(row("ProviderType")) Then parameter.DbType = CType(row("ProviderType"), DbType)
        End Sub

        Protected Overrides Function GetParameterName(parameterOrdinal As Integer) As String
            Return "@p" & parameterOrdinal
        End Function

        Protected Overrides Function GetParameterName(parameterName As String) As String
            Return "@" & parameterName
        End Function

        Protected Overrides Function GetParameterPlaceholder(parameterOrdinal As Integer) As String
            Return "@p" & parameterOrdinal
        End Function

        Protected Overrides Sub SetRowUpdatingHandler(adapter As DbDataAdapter)
            Dim a = DirectCast(adapter, OleDbDataAdapter)
            If adapter Is DataAdapter Then
                RemoveHandler a.RowUpdating, AddressOf OnRowUpdating
            Else
                AddHandler a.RowUpdating, AddressOf OnRowUpdating
            End If
        End Sub

        Private Sub OnRowUpdating(sender As Object, e As RowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub

    End Class

End Namespace
