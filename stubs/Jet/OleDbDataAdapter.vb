' Stands in for System.Data.OleDb.OleDbDataAdapter (and OleDbException) over the Jet 4.0
' provider: the program's Jet SQL and connection strings, run by SQLite through Mono.Data.Sqlite.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace OleDb

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        ''' <summary>Raised before each row's command runs; OleDbCommandBuilder listens to it.</summary>
        Public Event RowUpdating As EventHandler(Of RowUpdatingEventArgs)

        Public Sub New(selectCommandText As String, selectConnectionString As String)
            MyBase.SelectCommand = New SqliteCommand(JetSql.Translate(selectCommandText), JetSql.Connection(selectConnectionString))
        End Sub

        ''' <summary>The SELECT, for its Parameters.</summary>
        Public Shadows ReadOnly Property SelectCommand As OleDbCommand
            Get
                Return New OleDbCommand(DirectCast(MyBase.SelectCommand, SqliteCommand))
            End Get
        End Property

        Protected Overrides Function Fill(dataTables() As DataTable, startRecord As Integer, maxRecords As Integer, command As IDbCommand, behavior As CommandBehavior) As Integer
            Dim n = JetSql.Guard(command.Connection, Function() MyBase.Fill(dataTables, startRecord, maxRecords, command, behavior))
            ' A Jet Yes/No value is never Null (e.g. a row an outer join left empty): it reads as False.
            For Each t In dataTables
                For Each col As DataColumn In t.Columns
                    If col.DataType IsNot GetType(Boolean) Then Continue For
                    For Each row As DataRow In t.Rows
                        If row.RowState = DataRowState.Unchanged AndAlso row.IsNull(col) Then row(col) = False : row.AcceptChanges()
                    Next
                Next
            Next
            Return n
        End Function

        Protected Overrides Function Update(dataRows() As DataRow, tableMapping As DataTableMapping) As Integer
            Return JetSql.Guard(MyBase.SelectCommand.Connection, Function() MyBase.Update(dataRows, tableMapping))
        End Function

        Protected Overrides Sub OnRowUpdating(value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, value)
        End Sub

    End Class

    ''' <summary>An adapter's SELECT command, as far as the program uses it.</summary>
    Public Class OleDbCommand
        Private ReadOnly Command As SqliteCommand

        Friend Sub New(command As SqliteCommand)
            Me.Command = command
        End Sub

        Public ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return New OleDbParameterCollection(Command.Parameters)
            End Get
        End Property
    End Class

    ''' <summary>The values for the `?` marks of a command, taken in the order they are added.</summary>
    Public Class OleDbParameterCollection
        Private ReadOnly Parameters As SqliteParameterCollection

        Friend Sub New(parameters As SqliteParameterCollection)
            Me.Parameters = parameters
        End Sub

        Public Function AddWithValue(parameterName As String, value As Object) As DbParameter
            Return Parameters.AddWithValue(parameterName, value)
        End Function
    End Class

    ''' <summary>A database error; the program reads its Message (Err.Description).</summary>
    Public Class OleDbException
        Inherits DbException

        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

End Namespace
