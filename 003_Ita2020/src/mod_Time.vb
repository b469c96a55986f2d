' Reads the clock once into data and fills the shared date and time globals that other modules
' use. At 14:05:09, X_Time is "14:05:09", X_Time_Cod is "1405" and X_Min_Att is 845.
Imports System.Data.SqlServerCe
Module mod_Time
    Dim data, data1 As DateTime
    Dim X_St As String
    Public X_Sec As Long

    Public Sub Data_Time()
        '''''''''''''' Determina Data e Time '''''''''''
        data = System.DateTime.Now
        data1 = System.DateTime.Now

        X_Mese = data.Month
        ' Seconds since midnight: 14:05:09 gives 50400 + 300 + 9 = 50709.
        X_Sec = (data.Hour * 3600) + (data.Minute * 60) + (data.Second)
        X_Anno = System.DateTime.Now.Year
        X_Date = Format(data, "dd MM yyyy")
        X_Date_Cod = Format(data, "yyyyMMdd")
        X_Time = Format(data, "HH mm ss")
        X_Time_Cod = Format(data, "HHmm")
        X_Date = Replace(X_Date, " ", "/")
        X_Time = Replace(X_Time, " ", ":")
        '''''''' Salva Data attuale su disco come Serial Number''''''''''
        X_St = X_Date_Cod & X_Time_Cod
        X_Dat_Tim_Att = X_St
        X_Day_Att = data.DayOfYear
        X_Min_Att = (data.Hour * 60) + (data.Minute)
    End Sub

End Module
