' Stand-in for Microsoft SQL Server Compact's ADO.NET provider (System.Data.SqlServerCe), which is
' Windows-only. It hands every call on to SQLite through Mono.Data.Sqlite: the .sdf files are SQLite
' databases. Only the members that the program calls are here.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Implements IDisposable

        Friend ReadOnly Inner As New SqliteConnection
        Private ReadOnly X_Source As String = ""

        Public Sub New(ByVal connectionString As String)
            For Each X_Part As String In connectionString.Split(";"c)
                Dim X_Eq As Integer = X_Part.IndexOf("="c)
                If X_Eq > 0 AndAlso X_Part.Substring(0, X_Eq).Trim.ToUpperInvariant = "DATA SOURCE" Then
                    X_Source = X_Part.Substring(X_Eq + 1).Trim
                End If
            Next
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        ''' <summary>
        ''' "Data Source=|DataDirectory|\X.sdf;Password=..." opens the SQLite file X.sdf in the data directory (the
        ''' AppDomain's "DataDirectory" as it is when the connection opens, else the program's folder). Password is
        ''' ignored. Like SQL Server Compact, it refuses a database file that does not exist.
        ''' </summary>
        Public Sub Open()
            Dim X_Dir As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
            If String.IsNullOrEmpty(X_Dir) Then X_Dir = AppDomain.CurrentDomain.BaseDirectory
            Dim X_File As String = X_Source.Replace("|DataDirectory|", X_Dir.TrimEnd("\"c, "/"c) & "\") _
                                           .Replace("\"c, Path.DirectorySeparatorChar)
            If Not File.Exists(X_File) Then
                Throw New InvalidOperationException("The database file cannot be found: " & X_File)
            End If
            Inner.ConnectionString = "Data Source=" & X_File & ";Version=3"
            Inner.Open()
            Using X_Pragma As New SqliteCommand("PRAGMA busy_timeout = 10000", Inner)
                X_Pragma.ExecuteNonQuery()
            End Using
        End Sub

        Public Function BeginTransaction() As SqlCeTransaction
            Return New SqlCeTransaction(Inner.BeginTransaction())
        End Function

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    ''' <summary>A SQLite transaction: until Commit, every command of its connection runs inside it.</summary>
    Public Class SqlCeTransaction
        Friend ReadOnly Inner As SqliteTransaction

        Friend Sub New(ByVal X_Inner As SqliteTransaction)
            Inner = X_Inner
        End Sub

        Public Sub Commit()
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class

End Namespace
