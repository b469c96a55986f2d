''' <summary>
''' Compares today's day of year with X_Day_Ini and X_Day_Out, shows the countdown on frm_Init, and
''' stores the outcome in X_Fuori_Term: "N" inside the window, "Ya" before it, "Yd" after it. Before
''' the start it shows the days left: with start 200 and today 195 it shows "- 5". After the end it
''' counts from the start day, not the end day: with start 200, end 203 and today 205 it shows "+
''' 5". On the start day, before the start time, it shows hours left from X_Ora, or minutes left
''' from X_Minut when one hour or less remains.
''' </summary>
Module mod_Giorni
    Public Sub Calcolo_Giorni()
        Dim X_val As Integer
        Dim X_Ora_Att As Integer
        Dim X_Ora_Cod As Integer
        X_Time_Cod = X_Time_Cod & "00"
        X_Ora_Att = DateTime.Now.DayOfYear
        X_val = Trim(Str(X_Day_Ini - X_Ora_Att))
        X_Fuori_Term = "N"
        If X_Ora_Att < X_Day_Ini Then
            frm_Init.lbl_Desc.Text = "Giorni"
            frm_Init.lbl_Day.Text = "- " & Trim(Str(X_Day_Ini - X_Ora_Att))
            X_Fuori_Term = "Ya"
            Exit Sub
        End If
        If X_Ora_Att > X_Day_Out Then
            frm_Init.lbl_Desc.Text = "Giorni"
            frm_Init.lbl_Day.Text = "+ " & Trim(Str(X_Ora_Att - X_Day_Ini))
            X_Fuori_Term = "Yd"
        Else
            If (X_Ora_Att = X_Day_Ini And CInt(X_Time_I(0)) < CInt(X_Time_Cod)) Then
                'manca solo ore
                frm_Init.lbl_Day.Visible = True
                frm_Init.lbl_Desc.Visible = True
                X_Ora_Cod = CInt(X_Time_Cod.Substring(0, 2))
                If X_Ora_Cod - X_Ora > 1 Then
                    frm_Init.lbl_Desc.Text = "Ore"
                    frm_Init.lbl_Day.Text = "- " & Trim(Str(X_Ora_Cod - X_Ora))
                Else
                    frm_Init.lbl_Desc.Text = "Minuti"
                    frm_Init.lbl_Day.Text = "- " & Trim(Str(60 - X_Minut))
                End If
                frm_Main.tst_Abil.Image = My.Resources.Resources.Rosso_1
                X_Fuori_Term = "Ya"
            End If
            If (X_Ora_Att = X_Day_Out And CInt(X_Time_I(1)) < CInt(X_Time_Cod)) Then
                frm_Init.lbl_Day.Visible = False
                frm_Init.lbl_Desc.Visible = False
                frm_Main.tst_Abil.Image = My.Resources.Resources.Rosso_1
                X_Fuori_Term = "Yd"
            End If


        End If
    End Sub

End Module
