' Loads the contest start and end settings from the DATE_CONTEST table of the local SQL Server
' Compact database into shared variables. It then shows the start and end date-times on frm_Init
' and frm_Info. The countdown in mod_Giorni reads X_Day_Ini, X_Day_Out and X_Time_I, so this load
' has to run before it.
Imports System.Reflection
Imports System.Data.Sqlserverce
Module mod_Contest_Date
    Public Sub Legge_Date_Contest()
        Dim X_Stringa As String
        Dim X_Comando As Sqlcecommand
        Dim X_Tx_Comando() As String
        Dim X_Continua As Boolean
        Dim X_Lettore As Sqlcedatareader = Nothing
        Dim conn As SqlCeConnection

        conn = New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")

        ReDim X_Tx_Comando(1)

        X_Continua = True

        X_Tx_Comando(1) = "SELECT * FROM DATE_CONTEST"

        X_Comando = New SqlCeCommand(X_Tx_Comando(1), conn)

        ' State 0 is ConnectionState.Closed, so the connection is opened only when it is not
        ' already open.
        If conn.State = 0 Then
            conn.Open()
        End If

        Try
        X_Lettore = X_Comando.ExecuteReader
        X_Stringa = ""
        ' Each row overwrites the same shared variables, so the last row read wins; with no rows
        ' they keep their earlier values.
        While X_Lettore.Read
            X_Date_I(0) = X_Lettore("DATA_INIT").ToString
            X_Date_I(1) = X_Lettore("DATA_OUT").ToString
            X_Time_I(0) = X_Lettore("TIM_COD_INI").ToString
            X_Time_I(1) = X_Lettore("TIM_COD_OUT").ToString
            X_Day_Ini = X_Lettore("DAY_NUM_INI").ToString
            X_Day_Out = X_Lettore("DAY_NUM_OUT").ToString
            X_Date_In_Cod = X_Lettore("DATA_COD_INI").ToString
            X_Date_Out_Cod = X_Lettore("DATA_COD_OUT").ToString
            X_Send_Log_In = X_Lettore("DAY_NUM_OUT").ToString '16/09/2014
            X_Send_Log_Ou = X_Lettore("DAY_NUM_LOG").ToString '16/09/2014
        End While

        Finally
            ' Runs whether or not the read throws, and closes the reader before the connection.
            If X_Lettore IsNot Nothing Then X_Lettore.Close()
            conn.Close()
        End Try

        frm_Init.lbl_Tim_In.Text = X_Date_I(0) & " " & X_Time_I(0)
        frm_Init.lbl_Tim_End.Text = X_Date_I(1) & " " & X_Time_I(1)

        frm_Info.lbl_Tim_In.Text = X_Date_I(0) & " " & X_Time_I(0)
        frm_Info.lbl_Tim_End.Text = X_Date_I(1) & " " & X_Time_I(1)
        
    End Sub
End Module
