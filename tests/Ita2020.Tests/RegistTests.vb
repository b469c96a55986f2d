''' <summary>Registration and people: frm_Regist, frm_Anag_User, frm_Anag_Int_Log, frm_Partecip.</summary>
Public Class RegistTests
    Implements IDisposable
    ''' <summary>Fresh databases for each test (xunit makes a new instance per test).</summary>
    Private ReadOnly X_Dir As String = NewDataDir()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        Forms.frm_Main.Dispose()
    End Sub

    ''' <summary>Types prefix, club and unit into frm_Regist and presses Find.</summary>
    Private Shared Sub Cerca(ByVal X_F As frm_Regist, ByVal X_Pref As String, ByVal X_Club As String, ByVal X_Unit As String)
        X_F.txt_Pref_R.Text = X_Pref
        X_F.txt_Club_R.Text = X_Club
        X_F.txt_Uni_R.Text = X_Unit
        Click(X_F.btn_Find_R)
    End Sub

    ''' <summary>Shows frm_Regist as frm_Main's start does, runs the action on it and leaves it.</summary>
    Private Shared Sub Con_Regist(ByVal X_Act As Action(Of frm_Regist))
        Nel_Dialogo("frm_Regist", Sub(f) X_Act(CType(f, frm_Regist)), Sub(f) If Not f.IsDisposed Then Chiudi(f),
                    Sub() Forms.frm_Regist.ShowDialog())
    End Sub

    ''' <summary>
    ''' Runs X_Apri, which shows the modal form X_Nome; on it runs X_Act and then X_Fine (which closes it) even when X_Act
    ''' fails. A failure is thrown here, after the form has gone, not inside the message loop.
    ''' </summary>
    Private Shared Sub Nel_Dialogo(ByVal X_Nome As String, ByVal X_Act As Action(Of Form), ByVal X_Fine As Action(Of Form), ByVal X_Apri As Action)
        Dim X_Err As Exception = Nothing
        Using X_Dlg As New Dialogs
            X_Dlg.OnDialog(X_Nome) = Sub(f)
                                         Try
                                             X_Act(f)
                                         Catch ex As Exception
                                             X_Err = ex
                                         Finally
                                             X_Fine(f)
                                         End Try
                                     End Sub
            X_Apri()
        End Using
        If X_Err IsNot Nothing Then Throw New Exception("In " & X_Nome, X_Err)
    End Sub

    ''' <summary>Clicks a menu item of frm_Main (loaded as its start loads user and log) and runs the action on the form it opens.</summary>
    Private Shared Sub Dal_Menu(ByVal X_Voce As ToolStripItem, ByVal X_Nome As String, ByVal X_Act As Action(Of Form), ByVal X_Esci As String)
        Forms.frm_Main.Legge_First()
        Forms.frm_Main.Legge_Log_Uso()
        Nel_Dialogo(X_Nome, X_Act, Sub(f) Click(f.Controls.Find(X_Esci, True)(0)), Sub() Click(X_Voce))
    End Sub

    ''' <summary>1AT5 MARIO in the directory and registered.</summary>
    Private Shared Sub Utente()
        SeedStation(1, "AT", 5, "MARIO")
        Sql("Ita_db", "INSERT INTO REG_USER (CALL, OPER, COD_CONTEST, CLUB, PREFIX, UNIT) VALUES ('1AT5', 'MARIO', 3, 'AT', 1, 5)")
    End Sub

    ''' <summary>A QSO row of the 2020 log number 1 of a call.</summary>
    Private Shared Sub Qso(ByVal X_Call As String, ByVal X_Oper As String, ByVal X_Prov As String)
        Sql("Ita_db", "INSERT INTO LOG_ITA (CALL_USER, NAME_USER, PROV_USER_SIG, ANNO_LOG, NUM_LOG) VALUES (@p0, @p1, @p2, 2020, 1)", X_Call, X_Oper, X_Prov)
    End Sub

    ''' <summary>What an edit of a call saves: its DIR_GEN row, its open log's ELENCO_LOG row and its LOG_ITA rows.</summary>
    Private Shared Function Salvato(ByVal X_Call As String) As String
        Return Campo("Db_Gen.db", "SELECT OPER || '|' || M_F || '|' || PROV_RTX_SIG_IT || '|' || REG_RTX_SIG_IT FROM DIR_GEN WHERE CALL = @p0", X_Call) & " " &
            Campo("Ita_db", "SELECT OPER_LOG || '|' || PV_RTX_SIG || '|' || REG_RTX_SIG FROM ELENCO_LOG WHERE CALL_LOG = @p0", X_Call) & " " &
            Campo("Ita_db", "SELECT NAME_USER || '|' || GEN_USE || '|' || PROV_USER_SIG FROM LOG_ITA WHERE CALL_USER = @p0", X_Call)
    End Function

    Private Shared Function Righe(ByVal X_F As frm_Partecip) As String
        Return String.Join(",", X_F.dgv_Part.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value.ToString))
    End Function

    Private Shared Function Campo(ByVal X_Db As String, ByVal X_Text As String, ParamArray X_Values() As Object) As String
        Return Sql(X_Db, X_Text, X_Values).Rows(0)(0).ToString
    End Function

    <Fact>
    Public Sub First_Start_Registers_The_Station_Found_In_The_Directory()
        SeedStation(1, "AT", 5, "MARIO")
        Using X_Dlg As New Dialogs
            X_Dlg.OnDialog("frm_Regist") = Sub(f)
                                               Dim X_F As frm_Regist = CType(f, frm_Regist)
                                               Cerca(X_F, "1", "AT", "5")
                                               If X_F.btn_Regis.Enabled Then Click(X_F.btn_Regis) Else Chiudi(f)
                                           End Sub
            X_Dlg.OnDialog("frm_Init") = AddressOf Chiudi
            Forms.frm_Main.Show()
        End Using
        Dim X_Row As DataRow = Sql("Ita_db", "SELECT * FROM REG_USER").Rows.Cast(Of DataRow).Single
        Assert.Equal({"1AT5", "MARIO", X_Date, "3", "AT", "1", "5"}, {"CALL", "OPER", "DAT_REG", "COD_CONTEST", "CLUB", "PREFIX", "UNIT"}.Select(Function(c) X_Row(c).ToString))
        Assert.False(X_First)
        Assert.Equal("User: 1AT5 MARIO", Forms.frm_Main.tst_Reg.Text)
    End Sub

    ''' <summary>Refused stations: Registra stays off and F9 writes nothing either.</summary>
    <Theory>
    <InlineData("UPDATE DIR_GEN SET ABIL_SOSPESA = 'Y'", "Non è Abilitato")>
    <InlineData("UPDATE DIR_GEN SET ABIL_ITA = 'N'", "Non è Abilitato")>
    <InlineData("UPDATE COUNTRY SET PREF_DEL = 'Y' WHERE PREFIX = 1", "COUNTRY DELETED")>
    <InlineData("UPDATE IMPOSTAZIONI SET MAX_UNI_ONOR = 4", "Numero di Unita troppo grande")>
    <InlineData("UPDATE IMPOSTAZIONI SET MAX_PREFIX = 0", "Prefix Troppo Grande")>
    Public Sub A_Refused_Station_Cannot_Be_Registered(ByVal X_Rule As String, ByVal X_Msg As String)
        SeedStation(1, "AT", 5, "MARIO")
        Sql("Db_Gen.db", X_Rule)
        Dim X_Enabled As Boolean = True
        Dim X_Text As String = ""
        Con_Regist(Sub(f)
                       Cerca(f, "1", "AT", "5")
                       X_Enabled = f.btn_Regis.Enabled
                       X_Text = f.lbl_Avv_R.Text
                       Press(f, Keys.F9)
                   End Sub)
        Assert.False(X_Enabled)
        Assert.Contains(X_Msg, X_Text)
        Assert.Equal(0, Sql("Ita_db", "SELECT * FROM REG_USER").Rows.Count)
    End Sub

    ''' <summary>
    ''' Anagrafica (a call not in the directory) and Modifica anagrafica open frm_Anag_Mod_Ins, with Delete off there; what
    ''' is saved there is looked up again and registered. The button is clicked from the message queue, as a user's click
    ''' comes: a dialog opened inside the Dialogs timer's tick takes the test host down on Mono.
    ''' </summary>
    <Theory>
    <InlineData(False, "btn_Anag")>
    <InlineData(True, "btn_Mod_Anag")>
    Public Sub A_Station_Written_Through_Anagrafica_Is_Registered(ByVal X_Seed As Boolean, ByVal X_Button As String)
        If X_Seed Then SeedStation(1, "AT", 5, "MARIO")
        Dim X_Delete As Boolean = True
        Using X_Dlg As New Dialogs
            X_Dlg.OnDialog("frm_Anag_Mod_Ins") = Sub(f)
                                                     Dim X_A As frm_Anag_Mod_Ins = CType(f, frm_Anag_Mod_Ins)
                                                     X_Delete = X_A.btn_Delet.Enabled
                                                     X_A.txt_Oper_I.Text = "LUIGI"
                                                     X_A.cmb_Pvre.SelectedItem = "RM"
                                                     X_A.cmb_Country_I.SelectedItem = "1"
                                                     Click(X_A.btn_Salv_02)
                                                     Click(X_A.btn_Usit_02)
                                                 End Sub
            X_Dlg.OnDialog("frm_Regist") = Sub(f)
                                               Dim X_F As frm_Regist = CType(f, frm_Regist)
                                               Cerca(X_F, "1", "AT", "5")
                                               X_F.BeginInvoke(New Action(Sub()
                                                                              Click(X_F.Controls(X_Button))
                                                                              If X_F.btn_Regis.Enabled Then Click(X_F.btn_Regis) Else Chiudi(X_F)
                                                                          End Sub))
                                           End Sub
            Forms.frm_Regist.ShowDialog()
        End Using
        Assert.Equal("1AT5 LUIGI", Campo("Ita_db", "SELECT CALL || ' ' || OPER FROM REG_USER"))
        Assert.False(X_Delete)
    End Sub

    ''' <summary>
    ''' A second lookup shows the new call only: after a miss the key is taken again from the fields, and the
    ''' flags of a refused station do not stay on the screen for an unknown one.
    ''' </summary>
    <Theory>
    <InlineData("N", "Y", "9", "5", "Controlla i Tuoi Dati")>
    <InlineData("N", "N", "5", "9", "Nominativo non presente")>
    <InlineData("Y", "Y", "5", "9", "Nominativo non presente")>
    Public Sub A_Second_Lookup_Shows_The_New_Call(ByVal X_Sosp As String, ByVal X_Ita As String, ByVal X_First_Unit As String,
                                                 ByVal X_Second_Unit As String, ByVal X_Msg As String)
        SeedStation(1, "AT", 5, "MARIO", X_Sospesa:=X_Sosp)
        Sql("Db_Gen.db", "UPDATE DIR_GEN SET ABIL_ITA = @p0", X_Ita)
        Dim X_Text As String = ""
        Con_Regist(Sub(f)
                       Cerca(f, "1", "AT", X_First_Unit)
                       Cerca(f, "1", "AT", X_Second_Unit)
                       X_Text = f.lbl_Avv_R.Text
                   End Sub)
        Assert.StartsWith(X_Msg, X_Text)
    End Sub

    ''' <summary>
    ''' Anagrafica > Utente registrato edits the registered user 1AT5, whose log is in use; Proprietario Log edits the
    ''' owner of the log in use, here another call. Operator and transmit province go to DIR_GEN, the open log's
    ''' ELENCO_LOG and LOG_ITA rows, not to the QSOs of past years; REG_USER and the status line follow the registered
    ''' user only.
    ''' </summary>
    <Theory>
    <InlineData("tsm_Anag_User", 1, 5, "LUIGI", "MI", "LUIGI|M|MI|LOM LUIGI|MI|LOM LUIGI|M|MI", "1AT5 LUIGI", "txt_Oper_U", "cmb_Pvrt_U", "btn_Salv_03", "btn_Usit_03")>
    <InlineData("tsm_Anag_Int_Log", 165, 30, "SARA", "SS", "SARA|F|SS|SAR SARA|SS|SAR SARA|F|SS", "1AT5 MARIO", "txt_Oper", "cmb_PV_Rt", "btn_Salv_01", "btn_Usit_01")>
    Public Sub An_Edit_Saves_The_Directory_Row_And_The_Open_Log(ByVal X_Menu As String, ByVal X_Pref As Integer, ByVal X_Unit As Integer,
                                                                ByVal X_Oper As String, ByVal X_Prov As String, ByVal X_Atteso As String,
                                                                ByVal X_User As String, ParamArray X_Ctl() As String)
        Utente()
        SeedStation(165, "AT", 30, "ANTONIO", "CA", "SAR")
        Sql("Db_Gen.db", "UPDATE DIR_GEN SET E_MAIL_1 = 'm@x.it', E_MAIL_2 = 'm@x.it'")
        SeedLog(X_Pref, "AT", X_Unit, "OLD", 1)
        Qso(X_Pref & "AT" & X_Unit, "OLD", "RM")
        Sql("Ita_db", "INSERT INTO LOG_ITA (CALL_USER, NAME_USER, PROV_USER_SIG, ANNO_LOG, NUM_LOG) VALUES (@p0, 'OLD', 'RM', 2019, 1)", X_Pref & "AT" & X_Unit)
        ' The menu item tsm_X opens the form frm_X.
        Dal_Menu(GetType(frm_Main).GetProperty(X_Menu, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Forms.frm_Main), X_Menu.Replace("tsm_", "frm_"),
                 Sub(f)
                     f.Controls.Find(X_Ctl(0), True)(0).Text = X_Oper
                     CType(f.Controls.Find(X_Ctl(1), True)(0), ComboBox).SelectedItem = X_Prov
                     Click(f.Controls.Find(X_Ctl(2), True)(0))
                 End Sub, X_Ctl(3))
        Assert.Equal(X_Atteso, Salvato(X_Pref & "AT" & X_Unit))
        Assert.Equal("OLD|RM", Campo("Ita_db", "SELECT NAME_USER || '|' || PROV_USER_SIG FROM LOG_ITA WHERE ANNO_LOG = 2019"))
        Assert.Equal(X_User, Campo("Ita_db", "SELECT CALL || ' ' || OPER FROM REG_USER"))
        Assert.Equal("User: " & X_User, Forms.frm_Main.tst_Reg.Text)
    End Sub

    ''' <summary>
    ''' The registered user is edited with his own data while the log in use is another call's (prefix 165): his
    ''' transmit province, region and postcode stay, his residence list is his prefix's, a save with nothing
    ''' changed writes nothing, and his own open log is updated, not the other call's.
    ''' </summary>
    <Fact>
    Public Sub Anag_User_Edits_The_Registered_User_Also_While_Another_Calls_Log_Is_In_Use()
        Utente()
        SeedStation(165, "AT", 30, "ANTONIO", "CA", "SAR")
        Sql("Db_Gen.db", "UPDATE DIR_GEN SET CAP_RTX_ITA = '00100', CAP_RTX_WD = '', E_MAIL_1 = 'm@x.it', E_MAIL_2 = 'm@x.it'")
        SeedLog(1, "AT", 5, "MARIO", 1)
        SeedLog(165, "AT", 30, "ANTONIO", 1)
        Dim X_Prov As Boolean = False
        Dim X_Avviso As String = ""
        Dim X_Dopo As String = ""
        Dal_Menu(Forms.frm_Main.tsm_Anag_User, "frm_Anag_User",
                 Sub(f)
                     Dim X_F As frm_Anag_User = CType(f, frm_Anag_User)
                     X_Prov = X_F.cmb_Pvre_U.Items.Contains("RM") AndAlso Not X_F.cmb_Pvre_U.Items.Contains("CA")
                     X_Avviso = X_F.lbl_Avv_Mu.Text
                     Click(X_F.btn_Salv_03)
                     X_Dopo = X_F.lbl_Avv_Mu.Text
                     X_F.txt_Oper_U.Text = "MARIA"
                     Click(X_F.btn_Salv_03)
                 End Sub, "btn_Usit_03")
        Assert.True(X_Prov)
        Assert.Equal(X_Avviso, X_Dopo)
        Assert.Equal("MARIA|RM|LAZ|00100", Campo("Db_Gen.db", "SELECT OPER || '|' || PROV_RTX_SIG_IT || '|' || REG_RTX_SIG_IT || '|' || " &
                     "CAP_RTX_ITA FROM DIR_GEN WHERE CALL = '1AT5'"))
        Assert.Equal("MARIA,ANTONIO", Campo("Ita_db", "SELECT GROUP_CONCAT(OPER_LOG) FROM ELENCO_LOG"))
    End Sub

    ''' <summary>
    ''' The list with its count, then each filter family in turn: P20, Non AT, province, region, prefix; operator exact,
    ''' starting, ending, containing; unit =, &gt;, &lt;; last a row's details. ANTONIO is enabled for this contest only
    ''' (ABIL_NAZ 'N'): the searches find him as the lists do.
    ''' </summary>
    <Fact>
    Public Sub Partecip_Lists_And_Filters_The_Eligible_Stations()
        SeedStation(1, "AT", 5, "MARIO")
        SeedStation(1, "AT", 12, "MARIA", "MI", "LOM")
        SeedStation(165, "AT", 30, "ANTONIO", "CA", "SAR")
        SeedStation(1, "IK", 8, "ROMANO")
        SeedStation(1, "AT", 9, "MARCO", X_Sospesa:="Y")
        SeedStation(15, "AT", 3, "MARINO", "TI", "TIC")
        Sql("Db_Gen.db", "UPDATE DIR_GEN SET PRIMI_20_ITA = 'Y' WHERE CALL = '1AT12'")
        Sql("Db_Gen.db", "UPDATE DIR_GEN SET AT_NOAT = 'N' WHERE CALL = '1IK8'")
        Sql("Db_Gen.db", "UPDATE DIR_GEN SET ABIL_NAZ = 'N' WHERE CALL = '165AT30'")
        Sql("Db_Gen.db", "UPDATE DIR_GEN SET ABIL_ITA = 'N', ABIL_NAZ = 'N' WHERE CALL = '15AT3'")
        Dim X_Seen As New List(Of String)
        Dal_Menu(Forms.frm_Main.tsm_Partecip, "frm_Partecip",
                 Sub(f)
                     Dim X_F As frm_Partecip = CType(f, frm_Partecip)
                     X_Seen.Add(Righe(X_F) & "=" & X_F.lbl_Num_Part.Text)
                     Dim X_Filtri As New List(Of Action) From {
                         Sub() Click(X_F.rdb_P20),
                         Sub() Click(X_F.Rdb_NoAT),
                         Sub() X_F.cmb_Prov.SelectedItem = "RM",
                         Sub() X_F.cmb_Reg.SelectedItem = "LOM",
                         Sub() X_F.cmb_Pref.SelectedItem = "165",
                         Sub() X_F.txt_Ope_P.Text = "MARIO",
                         Sub()
                             Click(X_F.lbl_Ope_D)
                             X_F.txt_Ope_P.Text = "MAR"
                         End Sub,
                         Sub()
                             Click(X_F.lbl_Ope_D)
                             Click(X_F.lbl_Ope_Pr)
                             X_F.txt_Ope_P.Text = "IO"
                         End Sub,
                         Sub()
                             Click(X_F.lbl_Ope_D)
                             X_F.txt_Ope_P.Text = "TON"
                         End Sub,
                         Sub() X_F.txt_Uni_L.Text = "12",
                         Sub()
                             Click(X_F.lbl_Uni_M)
                             X_F.txt_Uni_L.Text = "8"
                         End Sub,
                         Sub() Click(X_F.lbl_Uni_Mi)}
                     For Each X_Filtro As Action In X_Filtri
                         X_Filtro()
                         If X_F.txt_Ope_P.TextLength + X_F.txt_Uni_L.TextLength > 0 Then Click(X_F.btn_Find_P)
                         X_Seen.Add(Righe(X_F))
                     Next
                     X_F.dgv_Part.CurrentCell = X_F.dgv_Part(0, 0)
                     X_F.dgv_Part.GetType.GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(X_F.dgv_Part, {New DataGridViewCellEventArgs(0, 0)})
                     X_Seen.Add(X_F.lbl_Staz.Text & " " & X_F.lbl_Ope_St.Text & " " & X_F.lbl_Pv_Rt.Text & " " & X_F.lbl_Re_Rt.Text)
                 End Sub, "btn_Exi")
        Assert.Equal({"1AT5,1AT12,165AT30,1IK8=4", "1AT12", "1IK8", "1AT5,1IK8", "1AT12", "165AT30", "1AT5", "1AT5,1AT12",
                      "1AT5,165AT30", "165AT30", "1AT12", "1AT12,165AT30", "1AT5", "1AT5 MARIO RM LAZ"}, X_Seen)
    End Sub

    <Fact>
    Public Sub Closing_Partecip_Saves_Only_Its_Own_Position()
        Dal_Menu(Forms.frm_Main.tsm_Partecip, "frm_Partecip", Sub(f) f.Location = New Drawing.Point(60, 40), "btn_Exi")
        Assert.Equal("20", Campo("Ita_db", "SELECT GROUP_CONCAT(NUM_FORM) FROM POS_FORM WHERE POS_X = 60 AND POS_Y = 40"))
    End Sub
End Class
