' Stand-in for System.Data.SqlServerCe.SqlCeDataReader (see SqlCeConnection.vb): holds the rows of a
' SQLite result read at once, read by column name.
Imports System.Collections.Generic
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeDataReader
        Private ReadOnly X_Ordinal As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly X_Rows As New List(Of Object())
        Private X_Pos As Integer = -1

        ''' <summary>
        ''' Every row is copied into memory here, before the first Read; SQL Server Compact's reader
        ''' instead fetches each row from the database as Read moves forward.
        ''' </summary>
        Friend Sub New(ByVal X_Rdr As SqliteDataReader)
            For X_I As Integer = 0 To X_Rdr.FieldCount - 1
                If Not X_Ordinal.ContainsKey(X_Rdr.GetName(X_I)) Then X_Ordinal.Add(X_Rdr.GetName(X_I), X_I)
            Next
            Do While X_Rdr.Read()
                Dim X_Values(X_Rdr.FieldCount - 1) As Object
                X_Rdr.GetValues(X_Values)
                X_Rows.Add(X_Values)
            Loop
        End Sub

        Public Function Read() As Boolean
            If X_Pos < X_Rows.Count Then X_Pos += 1
            Return X_Pos < X_Rows.Count
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                If X_Pos < 0 OrElse X_Pos >= X_Rows.Count Then
                    Throw New InvalidOperationException("No data exists for the row/column.")
                End If
                Dim X_I As Integer
                If Not X_Ordinal.TryGetValue(name, X_I) Then Throw New IndexOutOfRangeException(name)
                Return X_Rows(X_Pos)(X_I)
            End Get
        End Property

        Public Sub Close()
            X_Pos = X_Rows.Count
        End Sub

        Public Sub Dispose()
            Close()
        End Sub
    End Class

    Public Class SqlCeDataAdapter
        Private ReadOnly X_Select As SqlCeCommand

        Public Sub New(ByVal selectCommand As SqlCeCommand)
            X_Select = selectCommand
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Using X_Cmd As SqliteCommand = X_Select.Build(), X_Adapter As New SqliteDataAdapter(X_Cmd)
                Return X_Adapter.Fill(dataSet, srcTable)
            End Using
        End Function
    End Class

End Namespace
