''' <summary>frm_Anag_Mod_Ins, the directory editor, opened as frm_Crea_Log and frm_Regist open it.</summary>
Public Class AnagModInsTests
    Implements IDisposable

    ''' <summary>
    ''' Keeps an exception thrown by a job inside the modal form. Apri rethrows it after the dialog
    ''' has closed, so a failing assertion in the form still fails the test instead of being lost in
    ''' the dialog callback.
    ''' </summary>
    Private X_Err As Exception

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test starts with a fresh data directory
    ''' and with these values reset. They are not fields of this class, so they would otherwise
    ''' carry over from the previous test.
    ''' </summary>
    Public Sub New()
        NewDataDir()
        Data_Time()
        X_Impos(0) = 999 : X_Impos(1) = 2999 : X_Impos(2) = 2999 : X_Impos(3) = 9999
        X_Modif = False : X_Insert = False : X_Reg_Ins = False : X_Pref_Del = "N"
    End Sub

    ''' <summary>
    ''' xUnit calls this after each test, whether the test passed or failed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>A directory station as the update files give it: every column the form shows is filled.</summary>
    Private Shared Sub Stazione(ByVal X_Unit As Integer, Optional ByVal X_Set As String = "")
        ' Stazione always seeds prefix 1 and club AT. That is why Chiave and the tests search for
        ' "1AT" followed by the unit.
        SeedStation(1, "AT", X_Unit, "ZENO")
        Sql("Db_Gen.db", "UPDATE DIR_GEN SET M_F = 'F', PROV_RTX_SIG_IT = 'BG', REG_RTX_SIG_IT = 'LOM', COUNTRY_RTX_WD = 'ITALIA', " &
            "CAP_RES = '00100', CAP_RTX_ITA = '24100', E_MAIL_1 = 'z@x.it', E_MAIL_2 = 'z@x.it'" & X_Set & " WHERE UNIT = @p0", X_Unit)
    End Sub

    Private Shared Function Riga(ByVal X_Call As String, ByVal X_Cols As String) As String
        ' X_Cols is pasted into the SQL as it is. The values come back in the order the columns
        ' are named.
        Dim X_T As DataTable = Sql("Db_Gen.db", "SELECT " & X_Cols & " FROM DIR_GEN WHERE CALL = @p0", X_Call)
        ' Joining with "|" lets a test compare a whole row as one string, e.g. "OPER, CAP_RES"
        ' gives "ZENO|00100". A call with no row gives "" rather than an error, and the delete
        ' test relies on that.
        Return If(X_T.Rows.Count = 0, "", String.Join("|", X_T.Rows(0).ItemArray))
    End Function

    ''' <summary>A pick from the list, as the user's click raises it (Mono keeps the old item when Text is set to "").</summary>
    Private Shared Sub Pick(ByVal X_Cmb As ComboBox, ByVal X_Val As String)
        ' Clearing first makes the next assignment a real change even when X_Val is already
        ' selected, so SelectedIndexChanged is raised on every pick.
        X_Cmb.SelectedIndex = -1
        ' FindStringExact returns -1 for a value that is not in the list, which leaves nothing
        ' selected.
        X_Cmb.SelectedIndex = X_Cmb.FindStringExact(X_Val)
    End Sub

    Private Shared Sub Chiave(ByVal X_F As frm_Anag_Mod_Ins, ByVal X_Unit As String)
        X_F.txt_Pref_I.Text = "1" : X_F.txt_Club_I.Text = "AT" : X_F.txt_Uni_I.Text = X_Unit
        ' Only the unit differs between calls, so Chiave(X_F, "5") finds the station that
        ' Stazione(5) seeded.
        Click(X_F.btn_Find_M)
    End Sub

    ''' <summary>Name, gender, province, prefix and e-mails of a new station.</summary>
    Private Shared Sub Compila(ByVal X_F As frm_Anag_Mod_Ins, ByVal X_Oper As String, Optional ByVal X_Ema2 As String = "n@x.it")
        X_F.txt_Oper_I.Text = X_Oper
        X_F.txt_Gen_I.Text = "M"
        Pick(X_F.cmb_Pvre, "AN")
        Pick(X_F.cmb_Country_I, "1")
        X_F.txt_Ema_1_I.Text = "n@x.it"
        ' The default equals txt_Ema_1_I, so both e-mails match. Passing another value makes them
        ' differ, and the validation test uses that.
        X_F.txt_Ema_2_I.Text = X_Ema2
    End Sub

    ''' <summary>Clicks the opener; when frm_Anag_Mod_Ins shows (modal), X_Job runs in it, then its Exit closes it.</summary>
    Private Sub Apri(ByVal X_Opener As Control, ByVal X_Job As Action(Of frm_Anag_Mod_Ins))
        Using X_Dlg As New Dialogs
            ' The handler is registered before the opener is clicked, because the click does not
            ' return until the modal form closes.
            X_Dlg.OnDialog("frm_Anag_Mod_Ins") =
                Sub(f)
                    Dim X_F As frm_Anag_Mod_Ins = DirectCast(f, frm_Anag_Mod_Ins)
                    Try
                        X_Job(X_F)
                    Catch ex As Exception
                        X_Err = ex
                    End Try
                    ' This runs even after X_Job has failed, so the form always closes and
                    ' Click(X_Opener) can return.
                    Click(X_F.btn_Usit_02)
                End Sub
            Click(X_Opener)
            ' Fails when the opener never showed the form, so a job that never ran cannot pass as
            ' a success.
            Assert.Contains("frm_Anag_Mod_Ins", X_Dlg.Seen)
        End Using
        ' Capture(...).Throw keeps the original stack trace, so the failure points inside the job
        ' rather than here.
        If X_Err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(X_Err).Throw()
    End Sub

    ''' <summary>frm_Crea_Log (File, Crea nuovo Log) with station 1AT&lt;unit&gt; searched.</summary>
    Private Shared Function Crea_Log(ByVal X_Unit As String) As frm_Crea_Log
        Dim X_Crea As frm_Crea_Log = Forms.frm_Crea_Log
        ' Show, unlike ShowDialog, returns at once, so the test keeps driving the form.
        X_Crea.Show()
        X_Crea.Txt_Pref.Text = "1" : X_Crea.Txt_Club.Text = "AT" : X_Crea.txt_Uni.Text = X_Unit
        Click(X_Crea.btn_Find)
        Return X_Crea
    End Function

    ''' <summary>Modif. of frm_Crea_Log: its timer copies the key and runs Find once the form is open.</summary>
    Private Sub Modifica(ByVal X_Unit As String, ByVal X_Job As Action(Of frm_Anag_Mod_Ins))
        Dim X_Crea As frm_Crea_Log = Crea_Log(X_Unit)
        ' Fails early if Find left Modif. disabled, before Apri waits for a dialog.
        Assert.True(X_Crea.btn_Modif.Enabled)
        Apri(X_Crea.btn_Modif, Sub(X_F)
                                   ' The job must not touch the fields before that timer's Find
                                   ' has run. lbl_Id stays empty until then.
                                   Attendi(Function() X_F.lbl_Id.Text <> "", 5)
                                   X_Job(X_F)
                               End Sub)
    End Sub

    ''' <summary>frm_Regist (first start) with station &lt;prefix&gt;AT&lt;unit&gt; searched.</summary>
    Private Shared Function Regist(ByVal X_Unit As String, Optional ByVal X_Pref As String = "1") As frm_Regist
        Dim X_Reg As frm_Regist = Forms.frm_Regist
        X_Reg.Show()
        X_Reg.txt_Pref_R.Text = X_Pref : X_Reg.txt_Club_R.Text = "AT" : X_Reg.txt_Uni_R.Text = X_Unit
        ' X_Pref defaults to "1" to match Stazione. The last test passes "165" for a station
        ' seeded with that prefix.
        Click(X_Reg.btn_Find_R)
        Return X_Reg
    End Function

    <Fact>
    Public Sub Insert_From_Crea_Log_Writes_The_Station_As_Typed()
        Dim X_Crea As frm_Crea_Log = Crea_Log("7")
        Assert.True(X_Crea.btn_Ins_An.Visible)
        Apri(X_Crea.btn_Ins_An, Sub(X_F)
                                    Compila(X_F, "NICOLO' D'ANGELO")
                                    Click(X_F.btn_Salv_02)
                                End Sub)
        ' "NICOLO'" as typed is stored as "NICOLÒ". The expected row also fixes the values that
        ' the form writes for fields the job never touches: the flags, ANNO_VAL equal to X_Anno,
        ' 15, EU and 1. AN and MAR appear for both residence and transmit.
        Assert.Equal("AT|1|7|NICOLÒ D'ANGELO|M|AN|MAR|AN|MAR|ITALIA|ITALIA|n@x.it|Y|Y|Y|N|N|A|N|N|" & X_Anno & "|15|EU|1",
                     Riga("1AT7", "CLUB, PREFIX, UNIT, OPER, M_F, PROV_RES_SIG, REG_RES_SIG, PROV_RTX_SIG_IT, REG_RTX_SIG_IT, COUNTRY_RES, " &
                          "COUNTRY_RTX_WD, E_MAIL_1, ABIL_NAZ, ABIL_ITA, ABIL_WD, ABIL_AWC, ABIL_SOSPESA, AT_NOAT, STAZ_ONOR, ITA_ESTERO, " &
                          "ANNO_VAL, CQ_ZONE, AT_CONT, PREF_RTX_ITA"))
        ' After the dialog closes, the saved name also shows in frm_Crea_Log's operator box.
        Assert.Equal("NICOLÒ D'ANGELO", X_Crea.txt_Ope.Text)
    End Sub

    ''' <summary>Find shows the row as stored (a name NOMI_OPER does not know keeps its gender; the transmit province is its
    ''' own), so a save changes only what was edited.</summary>
    <Fact>
    Public Sub Find_And_Modify_From_Crea_Log_Updates_Only_The_Edited_Field()
        Stazione(5)
        Dim X_Cols As String = "OPER, M_F, PROV_RES_SIG, REG_RES_SIG, PROV_RTX_SIG_IT, REG_RTX_SIG_IT, CAP_RES, CAP_RTX_ITA, E_MAIL_1, " &
            "E_MAIL_2, ABIL_NAZ, ABIL_ITA, ABIL_WD, ABIL_SOSPESA, ANNO_VAL, CQ_ZONE"
        ' The row is read before and after the save as one string. The assertion therefore proves
        ' that every listed column except CAP_RES is unchanged.
        Dim X_Prima As String = Riga("1AT5", X_Cols)
        Modifica("5", Sub(X_F)
                          X_F.txt_Cap_Re_I.Text = "00199"
                          Click(X_F.btn_Salv_02)
                      End Sub)
        ' The pipes around 00100 keep the replace to a whole value, so the stored CAP_RTX_ITA of
        ' 24100 cannot be touched.
        Assert.Equal(X_Prima.Replace("|00100|", "|00199|"), Riga("1AT5", X_Cols))
    End Sub

    <Fact>
    Public Sub Delete_Removes_The_Station_And_Annuls_Its_Qsos()
        Stazione(5)
        ' Two QSOs name 1AT5, one of them with the prefix 15/. A third, for 1AT6, must stay as it
        ' is.
        Sql("Ita_db", "INSERT INTO LOG_ITA (CALL_COL, COL_ANN, ANNO_LOG, CALL_USER, NUM_LOG, COD_MOD, PREFIX_COL, CLUB_COL, UNIT_COL, " &
            "PREFIX_STROKE) VALUES ('1AT5', 'N', @p0, '1AT9', 1, 'N', 1, 'AT', 5, 1), ('15/1AT5', 'N', @p0, '1AT9', 1, 'N', 15, 'AT', 5, 1), " &
            "('1AT6', 'N', @p0, '1AT9', 1, 'N', 1, 'AT', 6, 1)", X_Anno)
        Dim X_Avviso As String = "", X_Dopo As String = ""
        Modifica("5", Sub(X_F)
                          Click(X_F.btn_Delet)
                          Click(X_F.btn_Salv_02)
                          X_Avviso = X_F.lbl_Avvi_I.Text
                          ' The form clears lbl_Call_M2 some time after the save, so the job waits
                          ' before reading the emptied fields.
                          Attendi(Function() X_F.lbl_Call_M2.Text = "", 5)
                          X_Dopo = X_F.txt_Oper_I.Text & X_F.lbl_Call_M2.Text
                      End Sub)
        Assert.Equal("", Riga("1AT5", "CALL"))
        Assert.Equal("Nominativo Eliminato - Allineamento DataBase in Corso", X_Avviso)
        Assert.Equal("", X_Dopo)
        Dim X_Qso As DataTable = Sql("Ita_db", "SELECT CALL_COL, COL_ANN, COD_MOD, DATA_ANN FROM LOG_ITA ORDER BY ID_COL")
        ' Both 1AT5 rows are annulled with today's X_Date. The 1AT6 row keeps COL_ANN 'N', and its
        ' null DATA_ANN joins as "".
        Assert.Equal({"1AT5|Y|ANU|" & X_Date, "15/1AT5|Y|ANU|" & X_Date, "1AT6|N|N|"},
                     X_Qso.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Sub

    ''' <summary>F4 suspends; the suspended station is then locked until F5 recomputes its flags (It. Estero included).</summary>
    <Theory>
    <InlineData("N", "Y|Y|Y|N|N")>
    <InlineData("Y", "N|Y|Y|N|N")>
    Public Sub Suspend_And_Restore_From_Regist(ByVal X_Ita_Est As String, ByVal X_Ripristino As String)
        Stazione(5, ", ITA_ESTERO = '" & X_Ita_Est & "'")
        Const X_Flags As String = "ABIL_NAZ, ABIL_ITA, ABIL_WD, ABIL_AWC, ABIL_SOSPESA"
        Dim X_Sospeso As String = "", X_Salva_Attivo As Boolean = True
        Dim X_Reg As frm_Regist = Regist("5")
        Apri(X_Reg.btn_Mod_Anag, Sub(X_F)
                                     Press(X_F, Keys.F4)
                                     Click(X_F.btn_Salv_02)
                                     ' Read while the form is still open, right after the F4 save.
                                     X_Sospeso = Riga("1AT5", X_Flags)
                                     Chiave(X_F, "5")
                                     ' After a fresh Find of the suspended station, Save must be
                                     ' disabled. This is the lock the summary describes.
                                     X_Salva_Attivo = X_F.btn_Salv_02.Enabled
                                     Press(X_F, Keys.F5)
                                     Click(X_F.btn_Salv_02)
                                 End Sub)
        Assert.Equal("N|N|N|N|Y", X_Sospeso)
        Assert.False(X_Salva_Attivo)
        ' Only ABIL_NAZ depends on ITA_ESTERO: "N" restores it to Y and "Y" to N. The other four
        ' flags come back as Y|Y|N|N either way.
        Assert.Equal(X_Ripristino, Riga("1AT5", X_Flags))
    End Sub

    <Theory>
    <InlineData("AB", "n@x.it", "Nome Operatore Mancante o troppo Corto")>
    <InlineData("ANNA", "m@x.it", "Email - Non corrispondenti")>
    Public Sub A_Save_With_A_Missing_Field_Shows_Why_And_Writes_Nothing(ByVal X_Oper As String, ByVal X_Ema2 As String, ByVal X_Msg As String)
        Dim X_Avviso As String = ""
        ' No station is seeded here, so any row found in DIR_GEN afterwards could only come from
        ' the refused save.
        Dim X_Reg As frm_Regist = Regist("7")
        Assert.True(X_Reg.btn_Anag.Visible)
        Apri(X_Reg.btn_Anag, Sub(X_F)
                                 Compila(X_F, X_Oper, X_Ema2)
                                 Click(X_F.btn_Salv_02)
                                 X_Avviso = X_F.lbl_Avvi_I.Text
                             End Sub)
        Assert.Equal(X_Msg, X_Avviso)
        Assert.Equal(0, Sql("Db_Gen.db", "SELECT * FROM DIR_GEN").Rows.Count)
    End Sub

    <Fact>
    Public Sub Clear_Drops_A_Pending_Delete()
        Stazione(5)
        Modifica("5", Sub(X_F)
                          Click(X_F.btn_Delet)
                          ' Escape must drop the pending delete. If it did not, the save below
                          ' would delete 1AT5, and Riga would return "" instead of 00199.
                          Press(X_F, Keys.Escape)
                          Chiave(X_F, "5")
                          X_F.txt_Cap_Re_I.Text = "00199"
                          Click(X_F.btn_Salv_02)
                      End Sub)
        Assert.Equal("00199", Riga("1AT5", "CAP_RES"))
    End Sub

    ''' <summary>Find reads the directory afresh: a suspended station looked up before does not lock a new one.</summary>
    <Fact>
    Public Sub A_New_Station_After_A_Suspended_One_Is_Inserted()
        Stazione(5)
        ' Station 6 is stored as suspended, while station 5, opened first, is not.
        Stazione(6, ", ABIL_SOSPESA = 'Y'")
        Dim X_Salva_Attivo As Boolean = True
        Modifica("5", Sub(X_F)
                          Press(X_F, Keys.Escape)
                          Chiave(X_F, "6")
                          X_Salva_Attivo = X_F.btn_Salv_02.Enabled
                          Press(X_F, Keys.Escape)
                          ' Unit 8 was never seeded, so this Find leads to an insert. F9 then
                          ' saves it instead of the Save button.
                          Chiave(X_F, "8")
                          Compila(X_F, "MARIO")
                          Press(X_F, Keys.F9)
                      End Sub)
        Assert.False(X_Salva_Attivo)
        ' The new row is not suspended, even though a suspended station was looked up just before
        ' it.
        Assert.Equal("MARIO|N", Riga("1AT8", "OPER, ABIL_SOSPESA"))
    End Sub

    ''' <summary>A click on the residence country reads it again for the prefix (165: SARDEGNA, not the stored ITALIA).</summary>
    <Fact>
    Public Sub Clicking_The_Residence_Country_Reads_It_For_The_Prefix()
        SeedStation(165, "AT", 5, "MARIO", "CA", "SAR")
        ' With no WHERE this changes every row, but only the transmit country. The residence
        ' country stays as seeded, and the label shows it before the click.
        Sql("Db_Gen.db", "UPDATE DIR_GEN SET COUNTRY_RTX_WD = 'SARDEGNA'")
        Dim X_Prima As String = "", X_Dopo As String = ""
        Dim X_Reg As frm_Regist = Regist("5", "165")
        Apri(X_Reg.btn_Mod_Anag, Sub(X_F)
                                     X_Prima = X_F.lbl_Coun_Res_I.Text
                                     Click(X_F.lbl_Coun_Res_I)
                                     X_Dopo = X_F.lbl_Coun_Res_I.Text
                                 End Sub)
        ' Before the click the label shows the stored value. The click makes the form read the
        ' country again from prefix 165.
        Assert.Equal("ITALIA", X_Prima)
        Assert.Equal("SARDEGNA", X_Dopo)
    End Sub
End Class
