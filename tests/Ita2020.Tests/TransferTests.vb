''' <summary>Export to Excel and to a transfer file, import of a transfer file, printing.</summary>
Public Class TransferTests
    Implements IDisposable

    Private X_Errore As Exception
    Private X_Anteprima As Integer

    Public Sub New()
        NewDataDir()
        Sql("Ita_db", "INSERT INTO REG_USER (CALL, OPER, COD_CONTEST, CLUB, PREFIX, UNIT) VALUES ('1AT5', 'MARIO', 3, 'AT', 1, 5)")
        For Each X_File As String In Directory.GetFiles(Cartella_Export())
            File.Delete(X_File)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' The log in use (1AT5 MARIO, log 1 of 2020) with X_Num QSOs: QSO n calls Qnnn, the first 48 from RM, the
    ''' others from MI, the first 20 are first-twenty, QSO 2 is annulled.
    ''' </summary>
    Private Shared Sub Log_Con_Qso(ByVal X_Num As Integer)
        SeedLog(1, "AT", 5, "MARIO", 1)
        Sql("Ita_db", "UPDATE ELENCO_LOG SET PROG_LOG = @p0, SCORE = 77", X_Num + 1)
        Sql("Ita_db", "WITH RECURSIVE N(I) AS (SELECT 1 UNION ALL SELECT I + 1 FROM N WHERE I < @p0) " &
            "INSERT INTO LOG_ITA (PROG_INV, PROG_RIC, CALL_COL, NOME_OPER, GEN_OPE, PROV_COL_SIG, REG_COL_SIG, COUNTRY_COL, " &
            "DATA_COL, TIME_COL, COL_ANN, DATA_ANN, ANNO_LOG, CALL_USER, NAME_USER, PROV_USER_SIG, NUM_LOG, DAT_TIM, PRI_20, " &
            "COLL_FT, PREFIX_COL, CLUB_COL, UNIT_COL, LOG_IMP_NUM, GEN_USE, PREFIX_STROKE, QSO_RST, QSO_MODE, QSO_BAND, " &
            "CQ_ZONE, AT_CONT, CONT_DESC, AT_NOAT, POINT_COL) SELECT I, 1000 + I, printf('Q%03d', I), " &
            "CASE I WHEN 3 THEN 'D''ANNA' ELSE 'OP' || I END, CASE I % 5 WHEN 0 THEN 'F' ELSE 'M' END, " &
            "CASE WHEN I <= 48 THEN 'RM' ELSE 'MI' END, CASE WHEN I <= 48 THEN 'LAZ' ELSE 'LOM' END, 'ITALIA', '05/12/2020', " &
            "printf('%04d', 1300 + I % 60), CASE I WHEN 2 THEN 'Y' ELSE 'N' END, CASE I WHEN 2 THEN '05/12/2020' ELSE '' END, " &
            "2020, '1AT5', 'MARIO', 'RM', 1, '202012051300', CASE WHEN I <= 20 THEN 'Y' ELSE 'N' END, 'A', 1, 'AT', I, 0, 'M', " &
            "0, '59', 'SSB', '40', '15', 'EU', 'EUROPE', 'AT', 2 FROM N", X_Num)
    End Sub

    ''' <summary>
    ''' Starts the program as a user does (its start timers stopped) and opens X_Nome from the menu item; X_Azione
    ''' runs on the form, which is then left through its own Exit. What X_Azione throws is thrown here.
    ''' </summary>
    Private Sub Dal_Menu(ByVal X_Dlg As Dialogs, ByVal X_Voce As Func(Of frm_Main, ToolStripMenuItem), ByVal X_Nome As String,
                         ByVal X_Azione As Action(Of Form))
        Dim X_Main As frm_Main = Avvia(X_Dlg)
        X_Errore = Nothing
        ' Posted, not run in the helper's timer tick: Mono's timer does not tick again inside its own tick, and the
        ' dialogs that X_Azione opens need it.
        X_Dlg.OnDialog(X_Nome) = Sub(f) f.BeginInvoke(New MethodInvoker(
                                     Sub()
                                         Try
                                             X_Azione(f)
                                         Catch ex As Exception
                                             X_Errore = If(ex.InnerException, ex)
                                         End Try
                                         If Not f.IsDisposed Then Click(f.Controls.Find("btn_Exi", True)(0))
                                     End Sub))
        Click(X_Voce(X_Main))
        If X_Errore IsNot Nothing Then Throw X_Errore
    End Sub

    ''' <summary>Answers Mono's file or print dialog (unnamed forms) as a user: a file name typed in, then its button.</summary>
    Private Shared Sub Rispondi(ByVal X_Dlg As Dialogs, ByVal X_Bottone As String, Optional ByVal X_File As String = Nothing)
        X_Dlg.OnDialog("") = Sub(f)
                                 Dim X_Tutti As List(Of Control) = Controlli(f)
                                 If X_File IsNot Nothing Then X_Tutti.OfType(Of ComboBox).First(Function(c) c.Text = "*.exp").Text = X_File
                                 X_Tutti.OfType(Of Button).First(Function(b) b.Text = X_Bottone).PerformClick()
                             End Sub
    End Sub

    Private Shared Function Controlli(ByVal X_Ctl As Control) As List(Of Control)
        Dim X_Lista As New List(Of Control)
        For Each X_Figlio As Control In X_Ctl.Controls
            X_Lista.Add(X_Figlio)
            X_Lista.AddRange(Controlli(X_Figlio))
        Next
        Return X_Lista
    End Function

    ''' <summary>Exports the log in use from frm_Export in the format X_Tipo chooses (F9 first does nothing: no format yet).</summary>
    Private Sub Esporta(ByVal X_Tipo As Func(Of frm_Export, RadioButton))
        Using X_Dlg As New Dialogs
            Dal_Menu(X_Dlg, Function(m) m.tsm_Export, "frm_Export", Sub(f)
                                                                      Dim X_Exp As frm_Export = f
                                                                      Press(X_Exp, Keys.F9)
                                                                      Assert.True(X_Exp.btn_Exi.Enabled AndAlso X_Exp.btn_Clear.Enabled AndAlso X_Tipo(X_Exp).Enabled)
                                                                      X_Tipo(X_Exp).Checked = True
                                                                      Press(X_Exp, Keys.F9)
                                                                  End Sub)
        End Using
    End Sub

    Private Shared Function Cartella_Export() As String
        Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Ita2020", "Export")
    End Function

    ''' <summary>The workbook, of the kind that Excel's version gives under the user's culture ("16.0" reads 160 in it-IT, else 16).</summary>
    <Theory>
    <InlineData("it-IT", ".xlsx")>
    <InlineData("", ".xls")>
    Public Sub Excel_Export_Writes_The_Log_Into_A_Workbook(X_Cultura As String, X_Ext As String)
        Log_Con_Qso(3)
        Dim X_Prima As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(X_Cultura)
        Try
            Esporta(Function(f) f.rdb_Exc)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = X_Prima
        End Try
        Dim X_File As String = Path.Combine(Cartella_Export(), "1AT5_MARIO" & X_Ext)
        Dim X_Book As NPOI.SS.UserModel.IWorkbook = NPOI.SS.UserModel.WorkbookFactory.Create(X_File)
        Assert.Equal(If(X_Ext = ".xls", "HSSFWorkbook", "XSSFWorkbook"), X_Book.GetType.Name)
        Dim X_Sheet As NPOI.SS.UserModel.ISheet = X_Book.GetSheetAt(0)
        Dim X_A1 As NPOI.SS.UserModel.ICell = X_Sheet.GetRow(0).GetCell(0)
        Assert.Equal("Log di: 1AT5 MARIO", X_A1.StringCellValue)
        Assert.Equal("A1:O1", X_Sheet.GetMergedRegion(0).FormatAsString)
        Dim X_Font As NPOI.SS.UserModel.IFont = X_A1.CellStyle.GetFont(X_Book)
        Assert.Equal((True, "Arial", 14.0), (X_Font.IsBold, X_Font.FontName, X_Font.FontHeightInPoints))
        Assert.Equal({"Pi", "Pr", "Call", "Oper.", "Gen.", "Pv.Col", "Re Col", "P 20", "Data", "Time", "Mode", "Rst", "Band", "F.t.", "Ann"},
                     X_Sheet.GetRow(1).Cells.Select(Function(c) c.StringCellValue))
        Dim X_Qso As DataTable = Sql("Ita_db", "SELECT PROG_INV, PROG_RIC, CALL_COL, NOME_OPER, GEN_OPE, PROV_COL_SIG, REG_COL_SIG, PRI_20, " &
                                     "DATA_COL, TIME_COL, QSO_MODE, QSO_RST, QSO_BAND, COLL_FT, COL_ANN FROM LOG_ITA ORDER BY PROG_INV")
        Assert.Equal(4, X_Sheet.LastRowNum)
        For X_R As Integer = 0 To 2
            Dim X_Riga As NPOI.SS.UserModel.IRow = X_Sheet.GetRow(X_R + 2)
            Assert.Equal(X_Qso.Rows(X_R).ItemArray.Select(Function(v) v.ToString), X_Riga.Cells.Select(Function(c) c.StringCellValue))
            Assert.All(X_Riga.Cells, Sub(c) Assert.Equal(NPOI.SS.UserModel.BorderStyle.Thin, c.CellStyle.BorderBottom))
            Assert.Equal("@", X_Riga.GetCell(9).CellStyle.GetDataFormatString)
        Next
    End Sub

    <Fact>
    Public Sub Transfer_Export_Writes_The_Header_And_One_Line_Per_QSO()
        Log_Con_Qso(3)
        Esporta(Function(f) f.rdb_Tras)
        Dim X_Righe As String() = File.ReadAllLines(Path.Combine(Cartella_Export(), "1AT5_1.exp"))
        Assert.Equal({"INT", "Export from A.T. Contest - Italiano", "Log Numero   :1", "Call User    :1AT5", "Operatore    :MARIO"}, X_Righe.Take(5))
        Assert.Equal("Nome Log     :1AT5_1.2020", X_Righe(14))
        Assert.Equal("Aggiornamento:01.01.2020", X_Righe(50))
        Assert.Equal({"LOG", "END_LOG"}, {X_Righe(52), X_Righe.Last})
        Dim X_Qso As DataTable = Sql("Ita_db", "SELECT PROG_INV, CALL_COL, NOME_OPER, COL_ANN, ID_COL FROM LOG_ITA ORDER BY PROG_INV")
        Assert.Equal(3, X_Righe.Length - 54)
        For X_R As Integer = 0 To 2
            Dim X_Campi As String() = X_Righe(53 + X_R).Split(">"c)
            Assert.Equal(41, X_Campi.Length)
            Assert.Equal(X_Qso.Rows(X_R).ItemArray.Select(Function(v) v.ToString), {X_Campi(0), X_Campi(2), X_Campi(3), X_Campi(9), X_Campi(39)})
        Next
    End Sub

    ''' <summary>
    ''' On another PC (no log yet) the exported file comes back as the log in use with the same QSOs; the same file is
    ''' then refused, and the Log button hands over to the main window's log timers.
    ''' </summary>
    <Fact>
    Public Sub Import_Gives_Back_The_Exported_Log_And_Refuses_It_A_Second_Time()
        Log_Con_Qso(3)
        Esporta(Function(f) f.rdb_Tras)
        Const X_Log As String = "SELECT LOG_NUM, CALL_LOG, OPER_LOG, YEAR_LOG, TIPO_CONTEST, PROG_LOG, NAME_LOG, LOG_USE, SCORE, PREF_LOG, CLUB_LOG, UNIT_LOG FROM ELENCO_LOG"
        Const X_Qso As String = "SELECT * FROM LOG_ITA ORDER BY PROG_INV"
        Dim X_Esportati As DataTable() = {Sql("Ita_db", X_Log), Sql("Ita_db", X_Qso)}
        CloseAll()
        NewDataDir()
        Sql("Ita_db", "INSERT INTO REG_USER (CALL, OPER, COD_CONTEST, CLUB, PREFIX, UNIT) VALUES ('1AT5', 'MARIO', 3, 'AT', 1, 5)")
        Dim X_File As String = Path.Combine(Cartella_Export(), "1AT5_1.exp")
        Using X_Dlg As New Dialogs
            Dal_Menu(X_Dlg, Function(m) m.tsm_Import, "frm_Import_Log", Sub(f)
                                                                             Dim X_Imp As frm_Import_Log = f
                                                                             Rispondi(X_Dlg, "Open", X_File)
                                                                             Click(X_Imp.btn_Find)
                                                                             Click(X_Imp.btn_Imp)
                                                                             Assert.Equal("Log importato con Successo", X_Imp.lbl_Avvi_Imp.Text)
                                                                             Click(X_Imp.btn_Clear)
                                                                             Rispondi(X_Dlg, "Open", X_File)
                                                                             Click(X_Imp.btn_Find)
                                                                             Assert.StartsWith("ATTENZIONE", X_Imp.lbl_Avvi_Imp.Text)
                                                                             Assert.False(X_Imp.btn_Imp.Enabled)
                                                                             Click(X_Imp.btn_Log)
                                                                             Assert.True(Forms.frm_Main.tim_Open.Enabled AndAlso Forms.frm_Main.tim_Agg_Start.Enabled)
                                                                             Forms.frm_Main.tim_Open.Enabled = False
                                                                             Forms.frm_Main.tim_Agg_Start.Enabled = False
                                                                         End Sub)
        End Using
        For Each X_T As Integer In {0, 1}
            Dim X_Importati As DataTable = Sql("Ita_db", {X_Log, X_Qso}(X_T))
            Assert.Equal(X_Esportati(X_T).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)),
                         X_Importati.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        Next
    End Sub

    ''' <summary>
    ''' A header field or a contact line that does not convert undoes the whole import: the log in use and the QSOs are as
    ''' before, Clear and Exit work again, and the file can be chosen again.
    ''' </summary>
    <Theory>
    <InlineData("Score        :77", "Score        :x")>
    <InlineData(">1002>", ">x1002>")>
    Public Sub Import_Of_A_Line_That_Does_Not_Convert_Leaves_No_Part_Of_The_Log(X_Riga As String, X_Errata As String)
        Log_Con_Qso(2)
        Esporta(Function(f) f.rdb_Tras)
        Dim X_File As String = Path.Combine(Cartella_Export(), "1AT5_1.exp")
        File.WriteAllText(X_File, File.ReadAllText(X_File).Replace("Nome Log     :1AT5_1.2020", "Nome Log     :1AT5_2.2020").Replace(X_Riga, X_Errata))
        Dim X_Stato As Func(Of String) = Function() String.Join(",", Sql("Ita_db", "SELECT NAME_LOG || LOG_USE || (SELECT COUNT(*) FROM LOG_ITA) FROM ELENCO_LOG").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
        Assert.Equal("1AT5_1.2020Y2", X_Stato())
        Using X_Dlg As New Dialogs
            Dal_Menu(X_Dlg, Function(m) m.tsm_Import, "frm_Import_Log", Sub(f)
                                                                             Dim X_Imp As frm_Import_Log = f
                                                                             Rispondi(X_Dlg, "Open", X_File)
                                                                             Click(X_Imp.btn_Find)
                                                                             Click(X_Imp.btn_Imp)
                                                                             Assert.StartsWith("Errore Importazione", X_Imp.lbl_Avvi_Imp.Text)
                                                                             Assert.True(X_Imp.btn_Clear.Enabled AndAlso X_Imp.btn_Exi.Enabled)
                                                                             Assert.Equal("1AT5_1.2020Y2", X_Stato())
                                                                             Press(X_Imp, Keys.Escape)
                                                                             Rispondi(X_Dlg, "Open", X_File)
                                                                             Click(X_Imp.btn_Find)
                                                                             Assert.True(X_Imp.btn_Imp.Enabled)
                                                                         End Sub)
        End Using
    End Sub

    Private Shared Function Esegui(ByVal X_Prog As String, ByVal X_Arg As String) As String
        Using X_P As Process = Process.Start(New ProcessStartInfo(X_Prog, X_Arg) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim X_Out As String = X_P.StandardOutput.ReadToEnd
            X_P.WaitForExit()
            Return If(X_P.ExitCode = 0, X_Out, Nothing)
        End Using
    End Function

    ''' <summary>
    ''' Prints the log from frm_Print as a user does (X_Scelta: the layout, maybe a preview first; then Print, and OK in
    ''' the printer dialog; then X_Dopo, if given) and returns the PDF that the CUPS PDF printer wrote into the PDF
    ''' folder of the user's home (as the password file has it).
    ''' </summary>
    Private Function Stampa(ByVal X_Dlg As Dialogs, ByVal X_Scelta As Action(Of frm_Print), Optional ByVal X_Dopo As Action(Of frm_Print) = Nothing) As String
        Dim X_Home As String = File.ReadAllLines("/etc/passwd").First(Function(l) l.StartsWith(Environment.UserName & ":")).Split(":"c)(5)
        Dim X_Inizio As Date = Date.Now
        Dal_Menu(X_Dlg, Function(m) m.tsm_Print, "frm_Print", Sub(f)
                                                                Dim X_Print As frm_Print = f
                                                                X_Scelta(X_Print)
                                                                Rispondi(X_Dlg, "OK")
                                                                Click(X_Print.btn_Print)
                                                                If X_Dopo IsNot Nothing Then X_Dopo(X_Print)
                                                            End Sub)
        Dim X_Cartella As New DirectoryInfo(Path.Combine(X_Home, "PDF"))
        Dim X_Pdf As String = Nothing
        Dim X_Fine As Date = Date.Now.AddSeconds(60)
        Do Until X_Pdf IsNot Nothing AndAlso Esegui("lpstat", "-o") = "" AndAlso Esegui("pdfinfo", """" & X_Pdf & """") IsNot Nothing
            Assert.True(Date.Now < X_Fine, "no PDF")
            Threading.Thread.Sleep(300)
            X_Cartella.Refresh()
            If X_Cartella.Exists Then X_Pdf = X_Cartella.GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= X_Inizio).Select(Function(x) x.FullName).FirstOrDefault
        Loop
        Return X_Pdf
    End Function

    ''' <summary>Page 1 of the PDF at 72 dpi, below the title: its red pixels, and its pixel rows crossed by a black line.</summary>
    Private Shared Function Pagina_1(ByVal X_Pdf As String) As (Rossi As Integer, Linee As Integer)
        Dim X_Png As String = Path.Combine(CStr(AppDomain.CurrentDomain.GetData("DataDirectory")), "pagina")
        Esegui("pdftoppm", "-r 72 -f 1 -l 1 -png """ & X_Pdf & """ """ & X_Png & """")
        Dim X_Esito As (Rossi As Integer, Linee As Integer)
        Using X_Img As New Drawing.Bitmap(X_Png & "-1.png")
            For X_Y As Integer = 110 To X_Img.Height - 1
                Dim X_Nero As Integer = 0
                Dim X_Linea As Boolean = False
                For X_X As Integer = 0 To X_Img.Width - 1
                    Dim X_C As Drawing.Color = X_Img.GetPixel(X_X, X_Y)
                    If X_C.R > 200 AndAlso X_C.G < 80 AndAlso X_C.B < 80 Then X_Esito.Rossi += 1
                    X_Nero = If(X_C.R < 80 AndAlso X_C.G < 80 AndAlso X_C.B < 80, X_Nero + 1, 0)
                    X_Linea = X_Linea OrElse X_Nero >= 200
                Next
                If X_Linea Then X_Esito.Linee += 1
            Next
        End Using
        Return X_Esito
    End Function

    ''' <summary>
    ''' Each layout prints the log and then the summary page: the pages and their orientation, the first QSO of each
    ''' log page, and the row of the annulled QSO 2 (as much of it as Mono puts on the page: it places text in points),
    ''' in its cells and drawn in red.
    ''' </summary>
    <Theory>
    <InlineData(0, "841 x 595", "Q001 Q031 Q061 Q091", "2 1002 Q002 OP2 M RM LAZ ITALIA Y SSB 59")>
    <InlineData(1, "595 x 841", "Q001 Q049 Q097", "2 1002 Q002 OP2 M RM LAZ Y SSB 59")>
    <InlineData(2, "595 x 841", "Q001 Q097", "2 1002 Q002 OP2 RM Y Y 50 1050 Q050")>
    Public Sub Print_Puts_Each_Layout_On_The_Printer(X_Layout As Integer, X_Formato As String, X_Primi As String, X_Riga_2 As String)
        Log_Con_Qso(100)
        Dim X_Pdf As String
        Dim X_Radio As Func(Of frm_Print, RadioButton) = Function(p) {p.rdb_Print00, p.rdb_Print01, p.rdb_Print02}(X_Layout)
        Using X_Dlg As New Dialogs
            X_Pdf = Stampa(X_Dlg, Sub(p) X_Radio(p).Checked = True)
        End Using
        Dim X_Info As String = Esegui("pdfinfo", """" & X_Pdf & """")
        Assert.Contains("Pages:           " & (X_Primi.Split.Length + 1), X_Info)
        Assert.Contains("Page size:       " & X_Formato, X_Info)
        Dim X_Pagine As String() = Esegui("pdftotext", "-layout """ & X_Pdf & """ -").Split(ChrW(12))
        Assert.Equal(X_Primi.Split, X_Pagine.Take(X_Primi.Split.Length).Select(Function(p) Text.RegularExpressions.Regex.Match(p, "Q\d{3}").Value))
        Assert.StartsWith(X_Riga_2, Text.RegularExpressions.Regex.Replace(X_Pagine(0).Split(ChrW(10)).First(Function(l) l.Contains("Q002")).Trim, "\s+", " "))
        Assert.Contains("Riepilogo", X_Pagine(X_Primi.Split.Length))
        Assert.True(Pagina_1(X_Pdf).Rossi > 20, "annulled QSO not red")
    End Sub

    ''' <summary>Ticks Anteprima and previews: the preview goes to its last page, whose number is kept in X_Anteprima.</summary>
    Private Sub Anteprima(ByVal X_Dlg As Dialogs, ByVal X_Print As frm_Print)
        X_Dlg.OnDialog("print_PD") = Sub(f)
                                         Dim X_Ctl As PrintPreviewControl = DirectCast(f, PrintPreviewDialog).PrintPreviewControl
                                         X_Ctl.Refresh()
                                         X_Ctl.StartPage = 99
                                         X_Anteprima = X_Ctl.StartPage + 1
                                         f.Close()
                                     End Sub
        X_Print.chb_Ante.Checked = True
        Click(X_Print.btn_Ante_P)
    End Sub

    ''' <summary>
    ''' The preview of the landscape layout shows its log pages and the summary page; a print after it still reaches
    ''' the printer, with the rows' separator lines.
    ''' </summary>
    <Fact>
    Public Sub Preview_Shows_The_Pages_And_A_Print_After_It_Reaches_The_Printer()
        Log_Con_Qso(40)
        Dim X_Pdf As String
        Using X_Dlg As New Dialogs
            X_Pdf = Stampa(X_Dlg, Sub(p)
                                      p.rdb_Print00.Checked = True
                                      Anteprima(X_Dlg, p)
                                  End Sub)
        End Using
        Assert.Equal(3, X_Anteprima)
        Assert.Contains("Pages:           3", Esegui("pdfinfo", """" & X_Pdf & """"))
        Assert.True(Pagina_1(X_Pdf).Linee > 20, "no separator lines")
    End Sub

    ''' <summary>A preview after a print (OK in the printer dialog) of the same layout shows its pages and prints nothing.</summary>
    <Fact>
    Public Sub Preview_After_A_Print_Shows_The_Pages_And_Prints_Nothing()
        Log_Con_Qso(3)
        Dim X_Lavoro As Func(Of Integer) = Function() Text.RegularExpressions.Regex.Matches(Esegui("lpstat", "-W all -o PDF"), "PDF-(\d+)").Cast(Of Text.RegularExpressions.Match).Select(Function(m) CInt(m.Groups(1).Value)).DefaultIfEmpty(0).Max
        Dim X_Primo As Integer = X_Lavoro()
        Using X_Dlg As New Dialogs
            Stampa(X_Dlg, Sub(p) p.rdb_Print01.Checked = True, Sub(p) Anteprima(X_Dlg, p))
        End Using
        Assert.Equal(2, X_Anteprima)
        Assert.Equal(X_Primo + 1, X_Lavoro())
    End Sub

End Class
