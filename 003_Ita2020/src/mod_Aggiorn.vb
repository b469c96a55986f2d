' Reads the update status from the Db_Gen database and composes it into X_Agg_Num. Two queries on
' AGG_STATUS for CONTEST_TIPO 2 run in turn on one connection. The 'D' record gives its number and
' year, and the 'L' record gives its number. If several rows match a query, the last one read is
' kept.
Imports System.Data.SqlServerCe
Module mod_Aggiorn

    Public Sub Legge_Aggior()
        Dim X_Reader_D As SqlCeDataReader
        Dim X_Reader_L As SqlCeDataReader
        Dim X_Con As String
        X_Con = "Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD"
        Dim X_Con_D As New SqlCeConnection(X_Con)
        Dim X_Valo_Lis As String
        Dim X_Valo_Del As String
        Dim X_Anno_Del As String
        X_Valo_Lis = ""
        X_Valo_Del = ""
        X_Anno_Del = ""
        Dim X_Com(1) As String
        Dim X_Cmd As SqlCeCommand
        X_Com(0) = "SELECT * FROM AGG_STATUS WHERE CONTEST_TIPO = 2 AND TIPO_AGG= 'D'"
        X_Cmd = New SqlCeCommand(X_Com(0), X_Con_D)
        ' The Finally closes the connection even when a query fails; the exception still reaches
        ' the caller, since there is no Catch.
        Try

        If X_Con_D.State = ConnectionState.Closed Then
            X_Con_D.Open()
        End If

        X_Reader_D = X_Cmd.ExecuteReader
        While X_Reader_D.Read
            X_Valo_Del = ((X_Reader_D("AGG_NUM_D")).ToString)
            X_Anno_Del = ((X_Reader_D("AGG_YEAR")).ToString)
        End While
        ' The first reader is closed before the second command runs on the same open connection.
        X_Reader_D.Close()

        X_Com(1) = "SELECT * FROM AGG_STATUS WHERE CONTEST_TIPO = 2 AND TIPO_AGG= 'L'"

        X_Cmd = New SqlCeCommand(X_Com(1), X_Con_D)

        If X_Con_D.State = ConnectionState.Closed Then
            X_Con_D.Open()
        End If

        X_Reader_L = X_Cmd.ExecuteReader
        While X_Reader_L.Read
            X_Valo_Lis = ((X_Reader_L("AGG_NUM_L")).ToString)
        End While
        X_Reader_L.Close()

        ' This takes characters 3 and 4 of each number. For example, 0512 and 0703 give 12.03,
        ' followed by the year. A value shorter than 4 characters, including one left empty
        ' because no row matched, gives only what it has there.
        X_Agg_Num = Mid(X_Valo_Del, 3, 2) & "." & Mid(X_Valo_Lis, 3, 2) & "." & X_Anno_Del
        Finally
        X_Con_D.Close()
        End Try

    End Sub

End Module
