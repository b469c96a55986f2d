<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Anag_Int_Log
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Anag_Int_Log))
        Me.tim_Ritar = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_It_Est = New System.Windows.Forms.Label()
        Me.lbl_Sig_Con_I = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cmb_Zon_I = New System.Windows.Forms.ComboBox()
        Me.lbl_Desc_Con_I = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmb_Country_Ut = New System.Windows.Forms.ComboBox()
        Me.btn_Clear_M = New System.Windows.Forms.Button()
        Me.lbl_Year = New System.Windows.Forms.Label()
        Me.lbl_ye = New System.Windows.Forms.Label()
        Me.lbl_AT = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbl_Countr_Rtx_U = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_As_M = New System.Windows.Forms.Label()
        Me.lbl_Aw_M = New System.Windows.Forms.Label()
        Me.lbl_Wd_M = New System.Windows.Forms.Label()
        Me.lbl_Ita_M = New System.Windows.Forms.Label()
        Me.lbl_Naz_M = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.lbl_Countr_Re = New System.Windows.Forms.Label()
        Me.btn_Usit_01 = New System.Windows.Forms.Button()
        Me.lbl_Onor = New System.Windows.Forms.Label()
        Me.lbl_Re_Tx = New System.Windows.Forms.Label()
        Me.lbl_Club = New System.Windows.Forms.Label()
        Me.lbl_Unit = New System.Windows.Forms.Label()
        Me.lbl_Pref = New System.Windows.Forms.Label()
        Me.lbl_Tit_P = New System.Windows.Forms.Label()
        Me.lbl_Re_Re = New System.Windows.Forms.Label()
        Me.lbl_Abi = New System.Windows.Forms.Label()
        Me.lbl_Cr2 = New System.Windows.Forms.Label()
        Me.lbl_Ita_Est = New System.Windows.Forms.Label()
        Me.lbl_onor_St = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txt_Cap_Tx = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txt_Email_2 = New System.Windows.Forms.TextBox()
        Me.lbl_R_Tx = New System.Windows.Forms.Label()
        Me.txt_Email_1 = New System.Windows.Forms.TextBox()
        Me.lbl_pv = New System.Windows.Forms.Label()
        Me.lbl_Re = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.lbl_Pv_tx = New System.Windows.Forms.Label()
        Me.txt_Cap_Re = New System.Windows.Forms.TextBox()
        Me.lbl_Op = New System.Windows.Forms.Label()
        Me.lbl_Call = New System.Windows.Forms.Label()
        Me.txt_Gen = New System.Windows.Forms.TextBox()
        Me.txt_Oper = New System.Windows.Forms.TextBox()
        Me.btn_Salv_01 = New System.Windows.Forms.Button()
        Me.lbl_Avv_An = New System.Windows.Forms.Label()
        Me.cmb_PV_Rt = New System.Windows.Forms.ComboBox()
        Me.cmb_Pv_Re = New System.Windows.Forms.ComboBox()
        Me.lbl_Call_M1 = New System.Windows.Forms.Label()
        Me.SuspendLayout
        '
        'tim_Ritar
        '
        Me.tim_Ritar.Enabled = true
        Me.tim_Ritar.Interval = 3000
        '
        'lbl_It_Est
        '
        Me.lbl_It_Est.BackColor = System.Drawing.Color.White
        Me.lbl_It_Est.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_It_Est.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_It_Est.ForeColor = System.Drawing.Color.Blue
        Me.lbl_It_Est.Location = New System.Drawing.Point(548, 147)
        Me.lbl_It_Est.Name = "lbl_It_Est"
        Me.lbl_It_Est.Size = New System.Drawing.Size(43, 23)
        Me.lbl_It_Est.TabIndex = 292
        Me.lbl_It_Est.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Sig_Con_I
        '
        Me.lbl_Sig_Con_I.BackColor = System.Drawing.Color.White
        Me.lbl_Sig_Con_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Sig_Con_I.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Sig_Con_I.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Sig_Con_I.Location = New System.Drawing.Point(335, 203)
        Me.lbl_Sig_Con_I.Name = "lbl_Sig_Con_I"
        Me.lbl_Sig_Con_I.Size = New System.Drawing.Size(40, 22)
        Me.lbl_Sig_Con_I.TabIndex = 291
        Me.lbl_Sig_Con_I.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = true
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label28.Location = New System.Drawing.Point(379, 188)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 13)
        Me.Label28.TabIndex = 290
        Me.Label28.Text = "Continent"
        '
        'Label33
        '
        Me.Label33.AutoSize = true
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(539, 188)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(55, 13)
        Me.Label33.TabIndex = 289
        Me.Label33.Text = "Cq Zone"
        '
        'cmb_Zon_I
        '
        Me.cmb_Zon_I.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.cmb_Zon_I.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmb_Zon_I.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Zon_I.FormattingEnabled = true
        Me.cmb_Zon_I.Location = New System.Drawing.Point(544, 202)
        Me.cmb_Zon_I.Name = "cmb_Zon_I"
        Me.cmb_Zon_I.Size = New System.Drawing.Size(47, 24)
        Me.cmb_Zon_I.TabIndex = 288
        '
        'lbl_Desc_Con_I
        '
        Me.lbl_Desc_Con_I.BackColor = System.Drawing.Color.White
        Me.lbl_Desc_Con_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Desc_Con_I.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Desc_Con_I.ForeColor = System.Drawing.Color.Red
        Me.lbl_Desc_Con_I.Location = New System.Drawing.Point(381, 203)
        Me.lbl_Desc_Con_I.Name = "lbl_Desc_Con_I"
        Me.lbl_Desc_Con_I.Size = New System.Drawing.Size(156, 22)
        Me.lbl_Desc_Con_I.TabIndex = 287
        Me.lbl_Desc_Con_I.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(265, 131)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 13)
        Me.Label18.TabIndex = 286
        Me.Label18.Text = "Prefix Rtx"
        '
        'cmb_Country_Ut
        '
        Me.cmb_Country_Ut.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.cmb_Country_Ut.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmb_Country_Ut.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Country_Ut.FormattingEnabled = true
        Me.cmb_Country_Ut.Location = New System.Drawing.Point(267, 148)
        Me.cmb_Country_Ut.Name = "cmb_Country_Ut"
        Me.cmb_Country_Ut.Size = New System.Drawing.Size(58, 24)
        Me.cmb_Country_Ut.TabIndex = 285
        '
        'btn_Clear_M
        '
        Me.btn_Clear_M.BackColor = System.Drawing.Color.White
        Me.btn_Clear_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_Clear_M.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear_M.Location = New System.Drawing.Point(485, 300)
        Me.btn_Clear_M.Name = "btn_Clear_M"
        Me.btn_Clear_M.Size = New System.Drawing.Size(52, 52)
        Me.btn_Clear_M.TabIndex = 284
        Me.btn_Clear_M.Text = "Clear"
        Me.btn_Clear_M.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear_M.UseVisualStyleBackColor = false
        '
        'lbl_Year
        '
        Me.lbl_Year.BackColor = System.Drawing.Color.White
        Me.lbl_Year.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Year.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Year.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Year.Location = New System.Drawing.Point(184, 202)
        Me.lbl_Year.Name = "lbl_Year"
        Me.lbl_Year.Size = New System.Drawing.Size(70, 22)
        Me.lbl_Year.TabIndex = 283
        Me.lbl_Year.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_ye
        '
        Me.lbl_ye.AutoSize = true
        Me.lbl_ye.BackColor = System.Drawing.Color.Transparent
        Me.lbl_ye.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_ye.Location = New System.Drawing.Point(205, 187)
        Me.lbl_ye.Name = "lbl_ye"
        Me.lbl_ye.Size = New System.Drawing.Size(36, 13)
        Me.lbl_ye.TabIndex = 282
        Me.lbl_ye.Text = "Anno"
        '
        'lbl_AT
        '
        Me.lbl_AT.BackColor = System.Drawing.Color.White
        Me.lbl_AT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_AT.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_AT.ForeColor = System.Drawing.Color.Blue
        Me.lbl_AT.Location = New System.Drawing.Point(266, 203)
        Me.lbl_AT.Name = "lbl_AT"
        Me.lbl_AT.Size = New System.Drawing.Size(26, 22)
        Me.lbl_AT.TabIndex = 281
        Me.lbl_AT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.Location = New System.Drawing.Point(268, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 13)
        Me.Label8.TabIndex = 280
        Me.Label8.Text = "AT"
        '
        'lbl_Countr_Rtx_U
        '
        Me.lbl_Countr_Rtx_U.BackColor = System.Drawing.Color.White
        Me.lbl_Countr_Rtx_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Countr_Rtx_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Countr_Rtx_U.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Countr_Rtx_U.Location = New System.Drawing.Point(342, 147)
        Me.lbl_Countr_Rtx_U.Name = "lbl_Countr_Rtx_U"
        Me.lbl_Countr_Rtx_U.Size = New System.Drawing.Size(180, 22)
        Me.lbl_Countr_Rtx_U.TabIndex = 279
        Me.lbl_Countr_Rtx_U.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.Location = New System.Drawing.Point(394, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 277
        Me.Label1.Text = "Country Rtx"
        '
        'lbl_As_M
        '
        Me.lbl_As_M.BackColor = System.Drawing.Color.White
        Me.lbl_As_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_As_M.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_As_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_As_M.Location = New System.Drawing.Point(144, 202)
        Me.lbl_As_M.Name = "lbl_As_M"
        Me.lbl_As_M.Size = New System.Drawing.Size(26, 22)
        Me.lbl_As_M.TabIndex = 276
        Me.lbl_As_M.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Aw_M
        '
        Me.lbl_Aw_M.BackColor = System.Drawing.Color.White
        Me.lbl_Aw_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Aw_M.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Aw_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Aw_M.Location = New System.Drawing.Point(112, 202)
        Me.lbl_Aw_M.Name = "lbl_Aw_M"
        Me.lbl_Aw_M.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Aw_M.TabIndex = 275
        Me.lbl_Aw_M.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Wd_M
        '
        Me.lbl_Wd_M.BackColor = System.Drawing.Color.White
        Me.lbl_Wd_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Wd_M.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Wd_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Wd_M.Location = New System.Drawing.Point(80, 202)
        Me.lbl_Wd_M.Name = "lbl_Wd_M"
        Me.lbl_Wd_M.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Wd_M.TabIndex = 274
        Me.lbl_Wd_M.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Ita_M
        '
        Me.lbl_Ita_M.BackColor = System.Drawing.Color.White
        Me.lbl_Ita_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ita_M.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Ita_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Ita_M.Location = New System.Drawing.Point(47, 202)
        Me.lbl_Ita_M.Name = "lbl_Ita_M"
        Me.lbl_Ita_M.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Ita_M.TabIndex = 273
        Me.lbl_Ita_M.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Naz_M
        '
        Me.lbl_Naz_M.BackColor = System.Drawing.Color.White
        Me.lbl_Naz_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Naz_M.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Naz_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Naz_M.Location = New System.Drawing.Point(13, 202)
        Me.lbl_Naz_M.Name = "lbl_Naz_M"
        Me.lbl_Naz_M.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Naz_M.TabIndex = 272
        Me.lbl_Naz_M.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label55
        '
        Me.Label55.AutoSize = true
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label55.Location = New System.Drawing.Point(111, 187)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(31, 13)
        Me.Label55.TabIndex = 271
        Me.Label55.Text = "Awc"
        '
        'Label59
        '
        Me.Label59.AutoSize = true
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label59.Location = New System.Drawing.Point(146, 187)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 13)
        Me.Label59.TabIndex = 270
        Me.Label59.Text = "A.s."
        '
        'Label60
        '
        Me.Label60.AutoSize = true
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label60.Location = New System.Drawing.Point(77, 187)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(36, 13)
        Me.Label60.TabIndex = 269
        Me.Label60.Text = "W.D."
        '
        'Label61
        '
        Me.Label61.AutoSize = true
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label61.Location = New System.Drawing.Point(49, 187)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(22, 13)
        Me.Label61.TabIndex = 268
        Me.Label61.Text = "Ita"
        '
        'Label64
        '
        Me.Label64.AutoSize = true
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label64.Location = New System.Drawing.Point(12, 187)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(29, 13)
        Me.Label64.TabIndex = 267
        Me.Label64.Text = "Naz"
        '
        'lbl_Countr_Re
        '
        Me.lbl_Countr_Re.BackColor = System.Drawing.Color.White
        Me.lbl_Countr_Re.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Countr_Re.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Countr_Re.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Countr_Re.Location = New System.Drawing.Point(77, 149)
        Me.lbl_Countr_Re.Name = "lbl_Countr_Re"
        Me.lbl_Countr_Re.Size = New System.Drawing.Size(180, 22)
        Me.lbl_Countr_Re.TabIndex = 266
        Me.lbl_Countr_Re.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Usit_01
        '
        Me.btn_Usit_01.BackColor = System.Drawing.Color.White
        Me.btn_Usit_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_Usit_01.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Usit_01.Location = New System.Drawing.Point(541, 298)
        Me.btn_Usit_01.Name = "btn_Usit_01"
        Me.btn_Usit_01.Size = New System.Drawing.Size(52, 52)
        Me.btn_Usit_01.TabIndex = 237
        Me.btn_Usit_01.Text = "Exit"
        Me.btn_Usit_01.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Usit_01.UseVisualStyleBackColor = false
        '
        'lbl_Onor
        '
        Me.lbl_Onor.BackColor = System.Drawing.Color.White
        Me.lbl_Onor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Onor.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Onor.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Onor.Location = New System.Drawing.Point(16, 148)
        Me.lbl_Onor.Name = "lbl_Onor"
        Me.lbl_Onor.Size = New System.Drawing.Size(43, 23)
        Me.lbl_Onor.TabIndex = 265
        Me.lbl_Onor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Re_Tx
        '
        Me.lbl_Re_Tx.BackColor = System.Drawing.Color.White
        Me.lbl_Re_Tx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Re_Tx.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Re_Tx.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Re_Tx.Location = New System.Drawing.Point(14, 104)
        Me.lbl_Re_Tx.Name = "lbl_Re_Tx"
        Me.lbl_Re_Tx.Size = New System.Drawing.Size(55, 22)
        Me.lbl_Re_Tx.TabIndex = 264
        Me.lbl_Re_Tx.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Club
        '
        Me.lbl_Club.BackColor = System.Drawing.Color.White
        Me.lbl_Club.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Club.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Club.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Club.Location = New System.Drawing.Point(73, 318)
        Me.lbl_Club.Name = "lbl_Club"
        Me.lbl_Club.Size = New System.Drawing.Size(33, 20)
        Me.lbl_Club.TabIndex = 263
        Me.lbl_Club.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Club.Visible = false
        '
        'lbl_Unit
        '
        Me.lbl_Unit.BackColor = System.Drawing.Color.White
        Me.lbl_Unit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Unit.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Unit.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Unit.Location = New System.Drawing.Point(127, 318)
        Me.lbl_Unit.Name = "lbl_Unit"
        Me.lbl_Unit.Size = New System.Drawing.Size(29, 20)
        Me.lbl_Unit.TabIndex = 262
        Me.lbl_Unit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Unit.Visible = false
        '
        'lbl_Pref
        '
        Me.lbl_Pref.BackColor = System.Drawing.Color.White
        Me.lbl_Pref.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Pref.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Pref.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Pref.Location = New System.Drawing.Point(13, 318)
        Me.lbl_Pref.Name = "lbl_Pref"
        Me.lbl_Pref.Size = New System.Drawing.Size(28, 20)
        Me.lbl_Pref.TabIndex = 261
        Me.lbl_Pref.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Pref.Visible = false
        '
        'lbl_Tit_P
        '
        Me.lbl_Tit_P.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_P.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, CType((System.Drawing.FontStyle.Bold  _
            Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Tit_P.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_P.Location = New System.Drawing.Point(7, 2)
        Me.lbl_Tit_P.Name = "lbl_Tit_P"
        Me.lbl_Tit_P.Size = New System.Drawing.Size(587, 39)
        Me.lbl_Tit_P.TabIndex = 235
        Me.lbl_Tit_P.Text = "Modifica Intestatario Log"
        Me.lbl_Tit_P.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Re_Re
        '
        Me.lbl_Re_Re.BackColor = System.Drawing.Color.White
        Me.lbl_Re_Re.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Re_Re.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Re_Re.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Re_Re.Location = New System.Drawing.Point(536, 60)
        Me.lbl_Re_Re.Name = "lbl_Re_Re"
        Me.lbl_Re_Re.Size = New System.Drawing.Size(55, 22)
        Me.lbl_Re_Re.TabIndex = 260
        Me.lbl_Re_Re.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Abi
        '
        Me.lbl_Abi.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Abi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Abi.Location = New System.Drawing.Point(46, 172)
        Me.lbl_Abi.Name = "lbl_Abi"
        Me.lbl_Abi.Size = New System.Drawing.Size(76, 14)
        Me.lbl_Abi.TabIndex = 259
        Me.lbl_Abi.Text = "Abilitazioni"
        Me.lbl_Abi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Cr2
        '
        Me.lbl_Cr2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Cr2.Location = New System.Drawing.Point(78, 133)
        Me.lbl_Cr2.Name = "lbl_Cr2"
        Me.lbl_Cr2.Size = New System.Drawing.Size(176, 16)
        Me.lbl_Cr2.TabIndex = 258
        Me.lbl_Cr2.Text = "Country Residenza"
        Me.lbl_Cr2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Ita_Est
        '
        Me.lbl_Ita_Est.AutoSize = true
        Me.lbl_Ita_Est.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ita_Est.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Ita_Est.ForeColor = System.Drawing.Color.Black
        Me.lbl_Ita_Est.Location = New System.Drawing.Point(538, 133)
        Me.lbl_Ita_Est.Name = "lbl_Ita_Est"
        Me.lbl_Ita_Est.Size = New System.Drawing.Size(59, 13)
        Me.lbl_Ita_Est.TabIndex = 257
        Me.lbl_Ita_Est.Text = "It. Estero"
        '
        'lbl_onor_St
        '
        Me.lbl_onor_St.AutoSize = true
        Me.lbl_onor_St.BackColor = System.Drawing.Color.Transparent
        Me.lbl_onor_St.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_onor_St.ForeColor = System.Drawing.Color.Black
        Me.lbl_onor_St.Location = New System.Drawing.Point(9, 131)
        Me.lbl_onor_St.Name = "lbl_onor_St"
        Me.lbl_onor_St.Size = New System.Drawing.Size(71, 13)
        Me.lbl_onor_St.TabIndex = 256
        Me.lbl_onor_St.Text = "Staz. Onor."
        '
        'Label56
        '
        Me.Label56.AutoSize = true
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label56.Location = New System.Drawing.Point(185, 86)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(41, 13)
        Me.Label56.TabIndex = 255
        Me.Label56.Text = "C.a.p."
        '
        'txt_Cap_Tx
        '
        Me.txt_Cap_Tx.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.txt_Cap_Tx.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_Cap_Tx.ForeColor = System.Drawing.Color.Blue
        Me.txt_Cap_Tx.Location = New System.Drawing.Point(161, 102)
        Me.txt_Cap_Tx.Name = "txt_Cap_Tx"
        Me.txt_Cap_Tx.Size = New System.Drawing.Size(88, 22)
        Me.txt_Cap_Tx.TabIndex = 253
        Me.txt_Cap_Tx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label57
        '
        Me.Label57.AutoSize = true
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label57.Location = New System.Drawing.Point(477, 88)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(48, 13)
        Me.Label57.TabIndex = 251
        Me.Label57.Text = "Email 2"
        '
        'Label58
        '
        Me.Label58.AutoSize = true
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label58.Location = New System.Drawing.Point(312, 87)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(37, 13)
        Me.Label58.TabIndex = 254
        Me.Label58.Text = "Email"
        '
        'txt_Email_2
        '
        Me.txt_Email_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.txt_Email_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_Email_2.ForeColor = System.Drawing.Color.Blue
        Me.txt_Email_2.Location = New System.Drawing.Point(425, 104)
        Me.txt_Email_2.Name = "txt_Email_2"
        Me.txt_Email_2.Size = New System.Drawing.Size(165, 22)
        Me.txt_Email_2.TabIndex = 247
        '
        'lbl_R_Tx
        '
        Me.lbl_R_Tx.AutoSize = true
        Me.lbl_R_Tx.BackColor = System.Drawing.Color.Transparent
        Me.lbl_R_Tx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_R_Tx.ForeColor = System.Drawing.Color.Black
        Me.lbl_R_Tx.Location = New System.Drawing.Point(7, 87)
        Me.lbl_R_Tx.Name = "lbl_R_Tx"
        Me.lbl_R_Tx.Size = New System.Drawing.Size(69, 13)
        Me.lbl_R_Tx.TabIndex = 250
        Me.lbl_R_Tx.Text = "Reg. It Rtx"
        '
        'txt_Email_1
        '
        Me.txt_Email_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.txt_Email_1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_Email_1.ForeColor = System.Drawing.Color.Blue
        Me.txt_Email_1.Location = New System.Drawing.Point(254, 103)
        Me.txt_Email_1.Name = "txt_Email_1"
        Me.txt_Email_1.Size = New System.Drawing.Size(165, 22)
        Me.txt_Email_1.TabIndex = 252
        '
        'lbl_pv
        '
        Me.lbl_pv.AutoSize = true
        Me.lbl_pv.BackColor = System.Drawing.Color.Transparent
        Me.lbl_pv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_pv.ForeColor = System.Drawing.Color.Black
        Me.lbl_pv.Location = New System.Drawing.Point(408, 44)
        Me.lbl_pv.Name = "lbl_pv"
        Me.lbl_pv.Size = New System.Drawing.Size(60, 13)
        Me.lbl_pv.TabIndex = 245
        Me.lbl_pv.Text = "Pv It Res"
        '
        'lbl_Re
        '
        Me.lbl_Re.AutoSize = true
        Me.lbl_Re.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Re.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Re.ForeColor = System.Drawing.Color.Black
        Me.lbl_Re.Location = New System.Drawing.Point(528, 44)
        Me.lbl_Re.Name = "lbl_Re"
        Me.lbl_Re.Size = New System.Drawing.Size(72, 13)
        Me.lbl_Re.TabIndex = 243
        Me.lbl_Re.Text = "Reg. It Res"
        '
        'Label62
        '
        Me.Label62.AutoSize = true
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label62.Location = New System.Drawing.Point(96, 87)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(41, 13)
        Me.Label62.TabIndex = 249
        Me.Label62.Text = "C.a.p."
        '
        'Label63
        '
        Me.Label63.AutoSize = true
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(373, 44)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(34, 13)
        Me.Label63.TabIndex = 242
        Me.Label63.Text = "Gen."
        '
        'lbl_Pv_tx
        '
        Me.lbl_Pv_tx.AutoSize = true
        Me.lbl_Pv_tx.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Pv_tx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Pv_tx.ForeColor = System.Drawing.Color.Black
        Me.lbl_Pv_tx.Location = New System.Drawing.Point(470, 44)
        Me.lbl_Pv_tx.Name = "lbl_Pv_tx"
        Me.lbl_Pv_tx.Size = New System.Drawing.Size(57, 13)
        Me.lbl_Pv_tx.TabIndex = 241
        Me.lbl_Pv_tx.Text = "Pv It Rtx"
        '
        'txt_Cap_Re
        '
        Me.txt_Cap_Re.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.txt_Cap_Re.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_Cap_Re.ForeColor = System.Drawing.Color.Blue
        Me.txt_Cap_Re.Location = New System.Drawing.Point(72, 103)
        Me.txt_Cap_Re.Name = "txt_Cap_Re"
        Me.txt_Cap_Re.Size = New System.Drawing.Size(84, 22)
        Me.txt_Cap_Re.TabIndex = 246
        Me.txt_Cap_Re.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Op
        '
        Me.lbl_Op.AutoSize = true
        Me.lbl_Op.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Op.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Op.ForeColor = System.Drawing.Color.Black
        Me.lbl_Op.Location = New System.Drawing.Point(238, 44)
        Me.lbl_Op.Name = "lbl_Op"
        Me.lbl_Op.Size = New System.Drawing.Size(63, 13)
        Me.lbl_Op.TabIndex = 240
        Me.lbl_Op.Text = "Operatore"
        '
        'lbl_Call
        '
        Me.lbl_Call.AutoSize = true
        Me.lbl_Call.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Call.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Call.Location = New System.Drawing.Point(64, 44)
        Me.lbl_Call.Name = "lbl_Call"
        Me.lbl_Call.Size = New System.Drawing.Size(51, 13)
        Me.lbl_Call.TabIndex = 239
        Me.lbl_Call.Text = "Callsign"
        '
        'txt_Gen
        '
        Me.txt_Gen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.txt_Gen.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_Gen.ForeColor = System.Drawing.Color.Blue
        Me.txt_Gen.Location = New System.Drawing.Point(369, 59)
        Me.txt_Gen.Name = "txt_Gen"
        Me.txt_Gen.Size = New System.Drawing.Size(41, 22)
        Me.txt_Gen.TabIndex = 238
        Me.txt_Gen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Oper
        '
        Me.txt_Oper.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.txt_Oper.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_Oper.ForeColor = System.Drawing.Color.Blue
        Me.txt_Oper.Location = New System.Drawing.Point(171, 59)
        Me.txt_Oper.Name = "txt_Oper"
        Me.txt_Oper.Size = New System.Drawing.Size(193, 22)
        Me.txt_Oper.TabIndex = 233
        '
        'btn_Salv_01
        '
        Me.btn_Salv_01.BackColor = System.Drawing.Color.White
        Me.btn_Salv_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_Salv_01.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Salv_01.Location = New System.Drawing.Point(426, 301)
        Me.btn_Salv_01.Name = "btn_Salv_01"
        Me.btn_Salv_01.Size = New System.Drawing.Size(56, 50)
        Me.btn_Salv_01.TabIndex = 234
        Me.btn_Salv_01.Text = "Save"
        Me.btn_Salv_01.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Salv_01.UseVisualStyleBackColor = false
        '
        'lbl_Avv_An
        '
        Me.lbl_Avv_An.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_An.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_An.Font = New System.Drawing.Font("Arial Narrow", 11.25!, CType((System.Drawing.FontStyle.Bold  _
            Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Avv_An.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_An.Location = New System.Drawing.Point(12, 229)
        Me.lbl_Avv_An.Name = "lbl_Avv_An"
        Me.lbl_Avv_An.Size = New System.Drawing.Size(579, 66)
        Me.lbl_Avv_An.TabIndex = 236
        Me.lbl_Avv_An.Text = "Avvisi"
        Me.lbl_Avv_An.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb_PV_Rt
        '
        Me.cmb_PV_Rt.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.cmb_PV_Rt.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmb_PV_Rt.ForeColor = System.Drawing.Color.Blue
        Me.cmb_PV_Rt.FormattingEnabled = true
        Me.cmb_PV_Rt.IntegralHeight = false
        Me.cmb_PV_Rt.Location = New System.Drawing.Point(478, 59)
        Me.cmb_PV_Rt.Name = "cmb_PV_Rt"
        Me.cmb_PV_Rt.Size = New System.Drawing.Size(41, 24)
        Me.cmb_PV_Rt.TabIndex = 244
        '
        'cmb_Pv_Re
        '
        Me.cmb_Pv_Re.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(128,Byte),Integer))
        Me.cmb_Pv_Re.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmb_Pv_Re.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Pv_Re.FormattingEnabled = true
        Me.cmb_Pv_Re.IntegralHeight = false
        Me.cmb_Pv_Re.Location = New System.Drawing.Point(418, 59)
        Me.cmb_Pv_Re.Name = "cmb_Pv_Re"
        Me.cmb_Pv_Re.Size = New System.Drawing.Size(41, 24)
        Me.cmb_Pv_Re.TabIndex = 248
        '
        'lbl_Call_M1
        '
        Me.lbl_Call_M1.BackColor = System.Drawing.Color.White
        Me.lbl_Call_M1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Call_M1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Call_M1.ForeColor = System.Drawing.Color.Red
        Me.lbl_Call_M1.Location = New System.Drawing.Point(16, 60)
        Me.lbl_Call_M1.Name = "lbl_Call_M1"
        Me.lbl_Call_M1.Size = New System.Drawing.Size(140, 22)
        Me.lbl_Call_M1.TabIndex = 278
        Me.lbl_Call_M1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm_Anag_Int_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6,13)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 360)
        Me.Controls.Add(Me.lbl_It_Est)
        Me.Controls.Add(Me.lbl_Sig_Con_I)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.cmb_Zon_I)
        Me.Controls.Add(Me.lbl_Desc_Con_I)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.cmb_Country_Ut)
        Me.Controls.Add(Me.btn_Clear_M)
        Me.Controls.Add(Me.lbl_Year)
        Me.Controls.Add(Me.lbl_ye)
        Me.Controls.Add(Me.lbl_AT)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lbl_Countr_Rtx_U)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_As_M)
        Me.Controls.Add(Me.lbl_Aw_M)
        Me.Controls.Add(Me.lbl_Wd_M)
        Me.Controls.Add(Me.lbl_Ita_M)
        Me.Controls.Add(Me.lbl_Naz_M)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.Label59)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label64)
        Me.Controls.Add(Me.lbl_Countr_Re)
        Me.Controls.Add(Me.btn_Usit_01)
        Me.Controls.Add(Me.lbl_Onor)
        Me.Controls.Add(Me.lbl_Re_Tx)
        Me.Controls.Add(Me.lbl_Club)
        Me.Controls.Add(Me.lbl_Unit)
        Me.Controls.Add(Me.lbl_Pref)
        Me.Controls.Add(Me.lbl_Tit_P)
        Me.Controls.Add(Me.lbl_Re_Re)
        Me.Controls.Add(Me.lbl_Abi)
        Me.Controls.Add(Me.lbl_Cr2)
        Me.Controls.Add(Me.lbl_Ita_Est)
        Me.Controls.Add(Me.lbl_onor_St)
        Me.Controls.Add(Me.Label56)
        Me.Controls.Add(Me.txt_Cap_Tx)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.Label58)
        Me.Controls.Add(Me.txt_Email_2)
        Me.Controls.Add(Me.lbl_R_Tx)
        Me.Controls.Add(Me.txt_Email_1)
        Me.Controls.Add(Me.lbl_pv)
        Me.Controls.Add(Me.lbl_Re)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.Label63)
        Me.Controls.Add(Me.lbl_Pv_tx)
        Me.Controls.Add(Me.txt_Cap_Re)
        Me.Controls.Add(Me.lbl_Op)
        Me.Controls.Add(Me.lbl_Call)
        Me.Controls.Add(Me.txt_Gen)
        Me.Controls.Add(Me.txt_Oper)
        Me.Controls.Add(Me.btn_Salv_01)
        Me.Controls.Add(Me.lbl_Avv_An)
        Me.Controls.Add(Me.cmb_PV_Rt)
        Me.Controls.Add(Me.cmb_Pv_Re)
        Me.Controls.Add(Me.lbl_Call_M1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.Name = "frm_Anag_Int_Log"
        Me.Text = "Anagrafica Intestatario Log"
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents tim_Ritar As System.Windows.Forms.Timer
    Friend WithEvents lbl_It_Est As System.Windows.Forms.Label
    Friend WithEvents lbl_Sig_Con_I As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cmb_Zon_I As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Desc_Con_I As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cmb_Country_Ut As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Clear_M As System.Windows.Forms.Button
    Friend WithEvents lbl_Year As System.Windows.Forms.Label
    Friend WithEvents lbl_ye As System.Windows.Forms.Label
    Friend WithEvents lbl_AT As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Countr_Rtx_U As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_As_M As System.Windows.Forms.Label
    Friend WithEvents lbl_Aw_M As System.Windows.Forms.Label
    Friend WithEvents lbl_Wd_M As System.Windows.Forms.Label
    Friend WithEvents lbl_Ita_M As System.Windows.Forms.Label
    Friend WithEvents lbl_Naz_M As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents lbl_Countr_Re As System.Windows.Forms.Label
    Friend WithEvents btn_Usit_01 As System.Windows.Forms.Button
    Friend WithEvents lbl_Onor As System.Windows.Forms.Label
    Friend WithEvents lbl_Re_Tx As System.Windows.Forms.Label
    Friend WithEvents lbl_Club As System.Windows.Forms.Label
    Friend WithEvents lbl_Unit As System.Windows.Forms.Label
    Friend WithEvents lbl_Pref As System.Windows.Forms.Label
    Friend WithEvents lbl_Tit_P As System.Windows.Forms.Label
    Friend WithEvents lbl_Re_Re As System.Windows.Forms.Label
    Friend WithEvents lbl_Abi As System.Windows.Forms.Label
    Friend WithEvents lbl_Cr2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Ita_Est As System.Windows.Forms.Label
    Friend WithEvents lbl_onor_St As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txt_Cap_Tx As System.Windows.Forms.TextBox
    Private WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents txt_Email_2 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_R_Tx As System.Windows.Forms.Label
    Friend WithEvents txt_Email_1 As System.Windows.Forms.TextBox
    Friend WithEvents lbl_pv As System.Windows.Forms.Label
    Friend WithEvents lbl_Re As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents lbl_Pv_tx As System.Windows.Forms.Label
    Friend WithEvents txt_Cap_Re As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Op As System.Windows.Forms.Label
    Friend WithEvents lbl_Call As System.Windows.Forms.Label
    Friend WithEvents txt_Gen As System.Windows.Forms.TextBox
    Friend WithEvents txt_Oper As System.Windows.Forms.TextBox
    Friend WithEvents btn_Salv_01 As System.Windows.Forms.Button
    Friend WithEvents lbl_Avv_An As System.Windows.Forms.Label
    Friend WithEvents cmb_PV_Rt As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Pv_Re As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Call_M1 As System.Windows.Forms.Label
End Class
