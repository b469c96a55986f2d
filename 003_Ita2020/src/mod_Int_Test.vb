''' <summary>
''' Internet_Test sets the shared X_Internet flag to True only when a network is available and a
''' ping to the contest host succeeds. Any exception counts as offline. Assegna_Internet reads that
''' flag to set the internet icon on three forms, so it shows a fresh result only after
''' Internet_Test has run.
''' </summary>
Module mod_Int_Test
    Public Sub Internet_Test()
        Try
            If My.Computer.Network.IsAvailable = True Then 'se voglio che control
                If My.Computer.Network.Ping("www.contest-site.example") = True Then
                    X_Internet = True
                Else
                    X_Internet = False
                End If
            Else
                X_Internet = False
            End If
        Catch ex As Exception
            X_Internet = False
        End Try
    End Sub

    Public Sub Assegna_Internet()
        If X_Internet = True Then
            frm_Main.tst_Int.Image = My.Resources.Resources.Ok_Int_01
            frm_Log_Ita.tst_Internet.Image = My.Resources.Resources.Ok_Int_01
            Frm_Log_Ita_Sit.tst_Internet.Image = My.Resources.Resources.Ok_Int_01
        Else
            frm_Main.tst_Int.Image = My.Resources.Resources.No_Int_01
            frm_Log_Ita.tst_Internet.Image = My.Resources.Resources.No_Int_01
            Frm_Log_Ita_Sit.tst_Internet.Image = My.Resources.Resources.No_Int_01
        End If
    End Sub

End Module
