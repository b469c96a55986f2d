Imports System.Data.Sql
Imports System.Data.SqlServerCe
Imports System.Data.SqlClient
''' <summary>
''' This window lists web sites and e-mail addresses and opens the chosen one. It keeps its screen
''' position in POS_FORM under X_Form_Num.
''' </summary>
Public Class frm_Indir_Util
    '
    '  Database
    '
    Dim X_Con_Dbg As New SqlCeConnection("Data Source=|DataDirectory|\Db_Gen.db.sdf;Password=YOUR_DB_PASSWORD")
    Dim X_Con_Ita As New SqlCeConnection("Data Source=|DataDirectory|\Ita_db.sdf;Password=YOUR_DB_PASSWORD")
    '
    '----------------------------------------------------------------
    '
    '   Variabili
    '
    Dim X_Error As Boolean
    '
    ' Form_Pos_X : usati solo x contenere la posizione del Form precedente per 
  '                   eseguire lo spostamento
  '                   N.B. per salvare questa posizione si deveno usare altre variabili
  '
    Dim X_Form_Num As Integer = 43        ' Numero della Frm  
    Dim X_Esci As Boolean                 ' valorizzare a True x uscire pr*ima della ifn_Closing
    ''' <summary>
    ''' LocationChanged updates both pairs together. Salva_Pos writes X_Pos_Form_X/Y and Legge_Pos
    ''' reads into X_Form_Pos_X/Y.
    ''' </summary>
    Dim X_Pos_Form_X As Integer           ' Dimensioni e Poszione del Form 
    Dim X_Pos_Form_Y As Integer
    Dim X_Form_Pos_X As Integer
    Dim X_Form_Pos_Y As Integer
   Dim X_Cmd As SqlCeCommand             ' Comando per il Database
    Dim myDA As SqlCeDataAdapter          ' Dati recuperati dalla SELECT
  Dim myDataSet As DataSet
  ''' <summary>
  ''' Each index matches the case number in Crea_sSQL that fills it.
  ''' </summary>
  Dim sSQL(12) As String                ' Parametri per costruire la SELECT

    ''' <summary>
    ''' Slot 0 holds the description and slot 1 the address. Slot 2 is never filled.
    ''' </summary>
    Dim X_Row(2) As String              ' Dati di 1 Riga selezionata 
    ''' <summary>
    ''' 1 means a web site and 2 means an e-mail address. The value is set by whichever grid was
    ''' clicked last.
    ''' </summary>
    Dim X_Scelta As Integer = 1         ' Scelta tra Web o Email Indirizz
    '
    '----------------------------------------------------------------------------------
    '
    '   Gestione Form
    '
    '                                            Al Termine della Load
    Private Sub frm_Indir_Util_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
    End Sub
    '
    '   Al Termine della FORM
    '
    Private Sub frm_Indir_Util_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    '
    ' Salvataggio della Posizione del Form
    '
    Salva_Pos()
    '
    '    chiudere il database &  liberarlo dalla memoria
    '
        X_Con_Ita.Close()
        ' X_Con_Ita must be closed only after Salva_Pos, which needs it open to write the
        ' position.
        X_Con_Dbg.Close()
        Me.Dispose()

    End Sub
    '
    '   Bottone di uscita in alto a DX del Form
    '
    Private Sub frm_Indir_Util_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The window closes only after X_Esci is set to True, which btn_Clos_Click does for the
        ' Uscita button and F2. Every other close request by the user, such as the title bar
        ' button, is cancelled here.
        If Not X_Esci AndAlso e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    '
    '  Menu Help e Gestione Tasti
    '
    Private Sub frm_Indir_Util_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
  Select Case e.KeyCode
            '
  '   F1 .. F12, Escape, Enter, Alt ..., Shift ..., Ctrl ...
  '
   Case e.Control And Keys.F1
   Apre_CHM("Introduzione.htm", Me)
   Case Keys.F1
   Apre_CHM("IndirizziUtili.htm", Me)
   Case Keys.F2
   ' F2 works the same as the Uscita button, so it also sets X_Esci and allows the close.
   btn_Clos_Click(sender, e)
   Case Keys.F3
   Case Keys.F4
   Case Keys.F5
   Case Keys.F6
   Case Keys.F7
   Case Keys.F8
   Case Keys.F9
   Case Keys.F10

   Case Keys.F11
   Case Keys.F12
   Case Keys.Escape
   Case e.Alt And e.Shift And Keys.D  ' esempio
  End Select

End Sub
    '
    '   Alla CREAZIONE della FORM
    '
    Private Sub frm_Indir_Util_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '
    ' Lettura della Posizione del Form da Archivio
    Legge_Pos()
    '
    '
    '  Errori generici
    '
    Internet_Test()

    '
    '------------------------------------------------------------------------------
    '
    '  Carica Indirizz
    '
    Carica_Web()
    Carica_Email()

    End Sub
    '
    ' Mantiene Form Spostato
    '
    Private Sub frm_Indir_Util_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        X_Pos_Form_X = Me.Location.X
        X_Pos_Form_Y = Me.Location.Y
        X_Form_Pos_X = X_Pos_Form_X
        X_Form_Pos_Y = X_Pos_Form_Y
    End Sub
    '
    ' Coloritura Form
    '
    Private Sub frm_Indir_Util_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' When X_Color is True, the window is filled with a gradient running from yellow at the
        ' top to cyan at the bottom.
        If X_Color Then
            Dim startColor As Color = Color.Yellow
            Dim endColor As Color = Color.Cyan
            Dim myLinearGradientBrush As New System.Drawing.Drawing2D.LinearGradientBrush _
           (New Point(0, 0), New Point(0, Me.Height), startColor, endColor)
            e.Graphics.FillRectangle(myLinearGradientBrush, 0, 0, Me.Width, Me.Height)
            myLinearGradientBrush.Dispose()
        End If
    End Sub
    '
    ' Dimensioni Form
    '
    Private Sub frm_Indir_Util_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' Invalidate makes the gradient repaint over the new size.
        Me.Invalidate()
    End Sub
    '
    '
    '--------------------------------------------------------------------------------------
    '
    '
    Private Sub dgv_Web_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Web.CellClick
        If dgv_Web.RowCount < 1 Then Exit Sub
        ' The other grid's selection is cleared so only one highlighted row matches X_Scelta.
        dgv_Ema.ClearSelection()
        For i As Integer = 0 To 1
            X_Row(i) = dgv_Web.CurrentRow.Cells(i).Value.ToString
        Next
        X_Scelta = 1
        lbl_Avvi.Text = "Vai al Sito " & X_Row(1)
        btn_Avvi.Enabled = True
    End Sub
    '
    Private Sub dgv_Web_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Web.CellContentClick

    End Sub
    Private Sub btn_Clos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Clos.Click
        X_Esci = True
        Me.Close()
    End Sub
    Private Sub Crea_sSQL(ByVal X_Sc As Integer)
        Select Case X_Sc
            Case 0
            Case 3                   ' Carica Web
                sSQL(3) = "SELECT WEB_DESC_IT,WEB_ADD FROM UTIL_ADDRESS ORDER BY WEB_ADD"
                ' Text = WEB_DESC_xx   (dipende dalla Lingua)
                '        WEB_DESC_IT   italiano
                '        WEB_DESC_EN   english
                ' Value = WEB_ADD      (sempre uguale WEBxxxx)
            Case 4                   ' Carica eMAIL
                sSQL(4) = "SELECT EMA_DESC,EMA_ADD FROM EMAIL_ADD ORDER BY EMA_ADD"
                ' Text = EMA_DESC
                ' Value = EMA_ADD
            Case 5
            Case 10                  ' Legge Posizione Form      ( uguale a tutte le pagine)
                sSQL(10) = "SELECT * FROM POS_FORM "
                sSQL(10) = sSQL(10) & "WHERE NUM_FORM = " & X_Form_Num
            Case 11                  ' Scrive Posizione Form     ( uguale a tutte le pagine)
                sSQL(11) = "UPDATE POS_FORM SET "
                sSQL(11) = sSQL(11) & "POS_X = " & X_Pos_Form_X & ", "
                sSQL(11) = sSQL(11) & "POS_Y = " & X_Pos_Form_Y & " "
                ' Example with X_Form_Num = 43: "UPDATE POS_FORM SET POS_X = 120, POS_Y = 80 WHERE
                ' NUM_FORM = 43".
                sSQL(11) = sSQL(11) & "WHERE NUM_FORM = " & X_Form_Num
        End Select
    End Sub
    Private Sub Salva_Pos()
        '
        Crea_sSQL(11)
        X_Cmd = New SqlCeCommand(sSQL(11), X_Con_Ita)
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        ' This is an UPDATE only, so the row for X_Form_Num must already exist in POS_FORM.
        ' Without it no row is changed and the position is not stored.
        X_Cmd.ExecuteNonQuery()
    End Sub
    Private Sub Legge_Pos()
        '
        Crea_sSQL(10)
        X_Cmd = New SqlCeCommand(sSQL(10), X_Con_Ita)
        Dim Rdr As SqlCeDataReader
        If X_Con_Ita.State = ConnectionState.Closed Then X_Con_Ita.Open()
        Rdr = X_Cmd.ExecuteReader
        While Rdr.Read()
            ' The text value is converted to Integer implicitly, so a non-numeric value raises an
            ' error here.
            X_Form_Pos_X = Rdr.Item("POS_X").ToString()
            X_Form_Pos_Y = Rdr.Item("POS_Y").ToString()
        End While
        Rdr.Close()
        X_Cmd.Dispose()
        ' If POS_FORM has no row for X_Form_Num the position stays 0,0 and the window opens at the
        ' top left corner. If there are several rows, the last one read wins. Setting Location
        ' raises LocationChanged, so X_Pos_Form_X/Y take the loaded values and are saved back
        ' unchanged if the window is not moved.
        Me.Location = New Point(X_Form_Pos_X, X_Form_Pos_Y)
    End Sub
    '
    '-------------------------------------------------------------------------------
    '
    '   CARICA DEI DBNOPGRID
    '
    Private Sub Carica_Web()
    Crea_sSQL(3)
    ' Addresses come from Db_Gen through X_Con_Dbg, while the window position is kept in Ita_db.
    X_Cmd = New SqlCeCommand(sSQL(3), X_Con_Dbg)
    If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
    myDA = New SqlCeDataAdapter(X_Cmd)
    myDataSet = New DataSet()
    myDA.Fill(myDataSet, "MyTable")
    dgv_Web.RowTemplate.Height = 20
    ' The grid columns follow the SELECT order: 0 is the description and 1 is the address. The
    ' CellClick handlers read X_Row by these indexes.
    dgv_Web.DataSource = myDataSet.Tables("MyTable").DefaultView
    With dgv_Web
      .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
      .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)
      .Columns(0).HeaderText = "Sito "
      .Columns(0).Width = 350
      .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      .Columns(0).DefaultCellStyle.ForeColor = Color.Blue
      .Columns(1).HeaderText = "Web"
      .Columns(1).Width = 350
      .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      ' The address column is hidden but still read by CellClick to fill X_Row(1).
      .Columns(1).Visible = False
    End With
        dgv_Web.ClearSelection()
  End Sub
  Private Sub Carica_Email()
    Crea_sSQL(4)
    X_Cmd = New SqlCeCommand(sSQL(4), X_Con_Dbg)
    If X_Con_Dbg.State = ConnectionState.Closed Then X_Con_Dbg.Open()
    myDA = New SqlCeDataAdapter(X_Cmd)
    ' A new DataSet replaces the reference, but the web grid stays bound to the view it received
    ' in Carica_Web.
    myDataSet = New DataSet()
    myDA.Fill(myDataSet, "MyTable")
    dgv_Ema.RowTemplate.Height = 20
    dgv_Ema.DataSource = myDataSet.Tables("MyTable").DefaultView
    With dgv_Ema
      .ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Bold)
      .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      .DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Italic)
      .Columns(0).HeaderText = "Email"
      .Columns(0).Width = 350
      .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      .Columns(0).DefaultCellStyle.ForeColor = Color.Blue
      .Columns(1).HeaderText = "Indirizzo"
      .Columns(1).Width = 350
      .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
      .Columns(1).Visible = False
    End With
    dgv_Ema.ClearSelection()

    End Sub

    Private Sub btn_Avvi_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Avvi.Click
    Dim X_Prc As Process
    '
    '--------------------------------------------------------------------------------
    '
    '   Preliminari
    '
    If X_Row(0) = "" Then Exit Sub
    ' The button stays disabled until a row is clicked again in either grid.
    btn_Avvi.Enabled = False
    '
    '---------------------------------------------------------------------------------------
    '
    '    Avvio Indirizzo  W o E
    '
    Select Case X_Scelta   ' Se =1 Web ..  Se =2 Email
      Case 1               ' WEB
       X_Prc = New Process
        ' A URL passed to Process.Start is opened by the shell in the default browser.
        X_Prc = Process.Start(X_Row(1))
        Me.WindowState = FormWindowState.Minimized
        lbl_Avvi.Text = ""
        X_Row(1) = ""
      Case 2               ' Email
        Me.WindowState = FormWindowState.Minimized
        ' The mailto: prefix makes the shell open the default mail program with a new message.
        Dim mail As String = "mailto:" & X_Row(1)
        Process.Start(mail)
    End Select

    dgv_Web.ClearSelection()
    dgv_Ema.ClearSelection()
    End Sub

    Private Sub dgv_Ema_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Ema.CellClick
    If dgv_Ema.RowCount < 1 Then Exit Sub
    dgv_Web.ClearSelection()
    For i As Integer = 0 To 1
      X_Row(i) = dgv_Ema.CurrentRow.Cells(i).Value.ToString
    Next
    X_Scelta = 2
    btn_Avvi.Enabled = True
    lbl_Avvi.Text = "Scrivi Email a: " & X_Row(1) & vbCr & _
     "Non usare questa opzione se si spediscono le email direttamente da Internet"
    End Sub

    Private Sub dgv_Ema_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv_Ema.CellContentClick

    End Sub
End Class
