Module Mod_Controllo_Gara
    ''' <summary>
    ''' Sets X_Ft to "A" before the start, "N" while running or "P" after the end. It also sets red
    ''' or green icons on three forms.
    ''' </summary>
    Public Sub Controllo_Gara()
        'oi vdi se sono dentro o fuori  gar oppure se sono amcora in attesa di gara
        If X_Day_Att = X_Day_Ini Then
            ' Minutes are compared only on the start or end day itself.
            If X_Min_Att < X_Min_Ini Then
                X_Ft = "A"
                frm_Main.tst_Abil.Image = My.Resources.Resources.Rosso_1
                frm_Log_Ita.tst_Ok.Image = My.Resources.Resources.Rosso_1
                Frm_Log_Ita_Sit.tst_Ok.Image = My.Resources.Resources.Rosso_1
            End If

            If X_Min_Att >= X_Min_Ini Then
                X_Ft = "N"
                frm_Main.tst_Abil.Image = My.Resources.Resources.Verde_2
                frm_Log_Ita.tst_Ok.Image = My.Resources.Resources.Verde_2
                Frm_Log_Ita_Sit.tst_Ok.Image = My.Resources.Resources.Verde_2
            End If
        End If

        ' This runs after the start-day test, so when start and end fall on the same day, this
        ' result wins unless the start minute has not yet been reached.
        If X_Day_Att = X_Day_End Then
            If X_Min_Att > X_Min_End Then
                X_Ft = "P"
                frm_Main.tst_Abil.Image = My.Resources.Resources.Rosso_1
                frm_Log_Ita.tst_Ok.Image = My.Resources.Resources.Rosso_1
                Frm_Log_Ita_Sit.tst_Ok.Image = My.Resources.Resources.Rosso_1
            End If

            If X_Min_Att <= X_Min_End AndAlso Not (X_Day_Att = X_Day_Ini AndAlso X_Min_Att < X_Min_Ini) Then
                X_Ft = "N"
                frm_Main.tst_Abil.Image = My.Resources.Resources.Verde_2
                frm_Log_Ita.tst_Ok.Image = My.Resources.Resources.Verde_2
                Frm_Log_Ita_Sit.tst_Ok.Image = My.Resources.Resources.Verde_2
            End If
        End If

        ' A day strictly between start and end means the race is running.
        If X_Day_Att > X_Day_Ini AndAlso X_Day_Att < X_Day_End Then
            X_Ft = "N"
            frm_Main.tst_Abil.Image = My.Resources.Resources.Verde_2
            frm_Log_Ita.tst_Ok.Image = My.Resources.Resources.Verde_2
            Frm_Log_Ita_Sit.tst_Ok.Image = My.Resources.Resources.Verde_2
        End If

        If X_Day_Att < X_Day_Ini Then
            X_Ft = "A"
            frm_Main.tst_Abil.Image = My.Resources.Resources.Rosso_1
            frm_Log_Ita.tst_Ok.Image = My.Resources.Resources.Rosso_1
            Frm_Log_Ita_Sit.tst_Ok.Image = My.Resources.Resources.Rosso_1
        End If

        If X_Day_Att > X_Day_End Then
            X_Ft = "P"
            frm_Main.tst_Abil.Image = My.Resources.Resources.Rosso_1
            frm_Log_Ita.tst_Ok.Image = My.Resources.Resources.Rosso_1
            Frm_Log_Ita_Sit.tst_Ok.Image = My.Resources.Resources.Rosso_1
        End If

    End Sub
End Module
