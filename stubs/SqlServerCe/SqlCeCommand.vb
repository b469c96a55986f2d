' Stand-in for System.Data.SqlServerCe.SqlCeCommand (see SqlCeConnection.vb): runs the command on
' SQLite after rewriting the SQL Server Compact dialect that SQLite refuses.
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeCommand
        Private ReadOnly X_Text As String
        Private ReadOnly X_Connection As SqlCeConnection
        Private ReadOnly X_Transaction As SqlCeTransaction
        Private ReadOnly X_Parameters As New SqlCeParameterCollection

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            Me.New(commandText, connection, Nothing)
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection, ByVal transaction As SqlCeTransaction)
            X_Text = commandText
            X_Connection = connection
            X_Transaction = transaction
        End Sub

        Public ReadOnly Property Parameters As SqlCeParameterCollection
            Get
                Return X_Parameters
            End Get
        End Property

        ''' <summary>Reads every row at once, so that no unclosed reader keeps the file locked.</summary>
        Public Function ExecuteReader() As SqlCeDataReader
            Using X_Cmd As SqliteCommand = Build(), X_Rdr As SqliteDataReader = X_Cmd.ExecuteReader()
                Return New SqlCeDataReader(X_Rdr)
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using X_Cmd As SqliteCommand = Build()
                Return X_Cmd.ExecuteNonQuery()
            End Using
        End Function

        ''' <summary>Nothing stays open between runs: each run makes and frees its own SQLite command.</summary>
        Public Sub Dispose()
        End Sub

        Friend Function Build() As SqliteCommand
            If String.IsNullOrEmpty(X_Text) Then
                Throw New InvalidOperationException("ExecuteReader: CommandText property has not been initialized")
            End If
            Dim X_Cmd As New SqliteCommand(Translate(X_Text), X_Connection.Inner)
            If X_Transaction IsNot Nothing Then X_Cmd.Transaction = X_Transaction.Inner
            For Each X_Par As SqliteParameter In X_Parameters.Items
                X_Cmd.Parameters.Add(X_Par)
            Next
            Return X_Cmd
        End Function

        ''' <summary>
        ''' SQL Server Compact accepts DELETE without FROM and has INFORMATION_SCHEMA.COLUMNS; SQLite has
        ''' neither, so they are rewritten. The table's INTEGER PRIMARY KEY (its identity) reads as "int".
        ''' </summary>
        Friend Shared Function Translate(ByVal X_Sql As String) As String
            X_Sql = Regex.Replace(X_Sql, "^\s*DELETE\s+(?!FROM\b)", "DELETE FROM ", RegexOptions.IgnoreCase)
            Dim X_Info As Match = Regex.Match(X_Sql, "INFORMATION_SCHEMA\.COLUMNS(?=.*TABLE_NAME\s*=\s*'([^']*)')",
                                              RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If X_Info.Success Then
                Dim X_Table As String = X_Info.Groups(1).Value.Replace("'", "''")
                X_Sql = X_Sql.Substring(0, X_Info.Index) &
                    "(SELECT '" & X_Table & "' AS TABLE_NAME, name AS COLUMN_NAME, cid + 1 AS ORDINAL_POSITION, " &
                    "CASE WHEN pk > 0 AND upper(type) = 'INTEGER' THEN 'int' ELSE lower(type) END AS DATA_TYPE " &
                    "FROM pragma_table_info('" & X_Table & "'))" & X_Sql.Substring(X_Info.Index + X_Info.Length)
            End If
            Return X_Sql
        End Function
    End Class

    Public Class SqlCeParameterCollection
        Friend ReadOnly Items As New List(Of SqliteParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As DbParameter
            Dim X_Par As New SqliteParameter(parameterName, value)
            Items.Add(X_Par)
            Return X_Par
        End Function
    End Class

End Namespace
