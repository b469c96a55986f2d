' Writes a registration file for a new call into the Ins folder and uploads it over the network
' with the stored credentials. Send_Reg builds the file, which includes two SQL lines prefixed
' "NO_STR<", and Invio_Ftp sends it. X_Log and X_New_Ins carry the local path and the remote name
' between the two. Both steps run only while X_Internet is true after Internet_Test.
Imports System.IO
Imports System.Net
Module mod_Regist
    Dim X_Log As String = ""
    Dim X_New_Ins As String

    Public Sub Send_Reg(ByVal X_Sc As String, ByVal X_Em As String, _
                        ByVal X_Co As String, ByVal X_Sq As String)
        Dim X_N_Car As Integer
        ' X_Time "14:05:09" gives "-140509", so X_Sc "AB1CD-X" becomes the file
        ' "AB1CD-X-140509.ins".
        Dim X_St_St As String = "-" & Replace(X_Time, ":", "")
        X_Log = Application.StartupPath & "\Ins\" & X_Sc & X_St_St & ".ins"
        Dim X_New_First As String
        ' X_Sc must contain "-": the part before the first one is the call deleted in the SQL;
        ' without it InStr gives 0 and Substring(0, -1) throws.
        X_N_Car = InStr(1, X_Sc, "-", CompareMethod.Text) - 1
        X_New_First = X_Sc.Substring(0, X_N_Car)
        X_New_Ins = X_Sc & X_St_St
        '''''''' Test connessione ''''''''
        Internet_Test()
        If X_Internet = True Then

            '''''''''''' Scrive File da Inviare ''''''''''
            Try
                Dim Sw_File_List As StreamWriter
                Sw_File_List = File.CreateText(X_Log)
                '''''''' Carica Tab_Generali '''''''
                Sw_File_List.WriteLine("Contest   :  ITalia")
                Sw_File_List.WriteLine("First Call:  " & X_first_Call)
                Sw_File_List.WriteLine("Log Use   :  " & X_Call_Use)
                Sw_File_List.WriteLine("Nuovo Call:  " & X_Sc)
                Sw_File_List.WriteLine("Email     :  " & X_Em)
                Sw_File_List.WriteLine("Country   :  " & X_Co)
                Sw_File_List.WriteLine("Data      :  " & X_Date)
                Sw_File_List.WriteLine("Time      :  " & X_Time)
                Sw_File_List.WriteLine("String Sql:")
                ' Single quotes in the call are doubled so the SQL literal stays well formed.
                Sw_File_List.WriteLine("NO_STR<DELETE DIR_GEN WHERE CALL = '" & Replace(X_New_First, "'", "''") & "'")
                Sw_File_List.WriteLine("NO_STR<" & X_Sq)
                Sw_File_List.WriteLine(".")
                Sw_File_List.Close()

            Catch ex As Exception
                ' On a write failure nothing is uploaded.
                MsgBox("Errore Ins")
                Exit Sub
            End Try
            ''''''''''' Invio mail ''''''''''''''''
            Invio_Ftp()
        End If
    End Sub

    Private Sub Invio_Ftp()
        ''''''''' Testa connessione ''''''''''
        Internet_Test()
        If X_Internet = False Then
            Exit Sub
        End If

        '''''' Chiama Modulo Invio Ftp ''''''
        frm_Ftp_Send.Carica_Percorsi()

        ' X_Info_Dat is read after Carica_Percorsi runs: slot 2 is the base address, slots 0 and 1
        ' the user and password.
        Dim X_Finale As String = X_Info_Dat(2) & "2020/Ins/" & X_New_Ins & ".ins"
        Try
            '''''' Invia Ins ''''''
            Dim X_Webclient As WebClient
            X_Webclient = New WebClient
            X_Webclient.Credentials = New NetworkCredential(X_Info_Dat(0), X_Info_Dat(1))
            X_Webclient.UploadFile(X_Finale, X_Log)

        Catch ex As Exception
            MsgBox(ex.Message & " Invio Ins")
            Exit Sub
        End Try
    End Sub


End Module
