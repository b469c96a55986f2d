<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Anag_User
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Anag_User))
        Me.tim_Ritar = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_Sig_Con_U = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmb_Zon_U = New System.Windows.Forms.ComboBox()
        Me.lbl_Desc_Con_U = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmb_Country_F = New System.Windows.Forms.ComboBox()
        Me.lbl_Year_U = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_AT_U = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btn_Clear_U = New System.Windows.Forms.Button()
        Me.lbl_Call = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_As_U = New System.Windows.Forms.Label()
        Me.lbl_Coun_Rt_Us = New System.Windows.Forms.Label()
        Me.lbl_Awc_U = New System.Windows.Forms.Label()
        Me.lbl_Wd_U = New System.Windows.Forms.Label()
        Me.lbl_Ita_U = New System.Windows.Forms.Label()
        Me.lbl_Naz_U = New System.Windows.Forms.Label()
        Me.lbl_Coun_Re_Us = New System.Windows.Forms.Label()
        Me.lbl_onor_Us = New System.Windows.Forms.Label()
        Me.lbl_Reg_Rt_Us = New System.Windows.Forms.Label()
        Me.lbl_Reg_Re_Us = New System.Windows.Forms.Label()
        Me.lbl_Uni_Us = New System.Windows.Forms.Label()
        Me.lbl_Pref_Us = New System.Windows.Forms.Label()
        Me.lbl_Club_Us = New System.Windows.Forms.Label()
        Me.btn_Usit_03 = New System.Windows.Forms.Button()
        Me.lbl_Abi2 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lbl_Cr1 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txt_Cap_Rt_Us = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.txt_Ema2_Us = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txt_Ema1_Us = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cmb_Pvre_U = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txt_Cap_Re_Us = New System.Windows.Forms.TextBox()
        Me.lbl_Op_Mu = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txt_Gen_U = New System.Windows.Forms.TextBox()
        Me.txt_Oper_U = New System.Windows.Forms.TextBox()
        Me.cmb_Pvrt_U = New System.Windows.Forms.ComboBox()
        Me.btn_Salv_03 = New System.Windows.Forms.Button()
        Me.lbl_Avv_Mu = New System.Windows.Forms.Label()
        Me.lbl_Tit_User = New System.Windows.Forms.Label()
        Me.lbl_Ie_U = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'tim_Ritar
        '
        Me.tim_Ritar.Enabled = True
        Me.tim_Ritar.Interval = 3000
        '
        'lbl_Sig_Con_U
        '
        Me.lbl_Sig_Con_U.BackColor = System.Drawing.Color.White
        Me.lbl_Sig_Con_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Sig_Con_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sig_Con_U.ForeColor = System.Drawing.Color.Black
        Me.lbl_Sig_Con_U.Location = New System.Drawing.Point(333, 211)
        Me.lbl_Sig_Con_U.Name = "lbl_Sig_Con_U"
        Me.lbl_Sig_Con_U.Size = New System.Drawing.Size(40, 22)
        Me.lbl_Sig_Con_U.TabIndex = 291
        Me.lbl_Sig_Con_U.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(390, 196)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(65, 13)
        Me.Label38.TabIndex = 290
        Me.Label38.Text = " Continent"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(537, 196)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(55, 13)
        Me.Label51.TabIndex = 289
        Me.Label51.Text = "Cq Zone"
        '
        'cmb_Zon_U
        '
        Me.cmb_Zon_U.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmb_Zon_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Zon_U.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Zon_U.FormattingEnabled = True
        Me.cmb_Zon_U.Location = New System.Drawing.Point(541, 211)
        Me.cmb_Zon_U.Name = "cmb_Zon_U"
        Me.cmb_Zon_U.Size = New System.Drawing.Size(47, 24)
        Me.cmb_Zon_U.TabIndex = 288
        '
        'lbl_Desc_Con_U
        '
        Me.lbl_Desc_Con_U.BackColor = System.Drawing.Color.White
        Me.lbl_Desc_Con_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Desc_Con_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Desc_Con_U.ForeColor = System.Drawing.Color.Black
        Me.lbl_Desc_Con_U.Location = New System.Drawing.Point(379, 211)
        Me.lbl_Desc_Con_U.Name = "lbl_Desc_Con_U"
        Me.lbl_Desc_Con_U.Size = New System.Drawing.Size(156, 22)
        Me.lbl_Desc_Con_U.TabIndex = 287
        Me.lbl_Desc_Con_U.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(273, 138)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(62, 13)
        Me.Label19.TabIndex = 286
        Me.Label19.Text = "Prefix Rtx"
        '
        'cmb_Country_F
        '
        Me.cmb_Country_F.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmb_Country_F.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Country_F.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Country_F.FormattingEnabled = True
        Me.cmb_Country_F.Location = New System.Drawing.Point(275, 155)
        Me.cmb_Country_F.Name = "cmb_Country_F"
        Me.cmb_Country_F.Size = New System.Drawing.Size(58, 24)
        Me.cmb_Country_F.TabIndex = 285
        '
        'lbl_Year_U
        '
        Me.lbl_Year_U.BackColor = System.Drawing.Color.White
        Me.lbl_Year_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Year_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Year_U.ForeColor = System.Drawing.Color.Black
        Me.lbl_Year_U.Location = New System.Drawing.Point(226, 211)
        Me.lbl_Year_U.Name = "lbl_Year_U"
        Me.lbl_Year_U.Size = New System.Drawing.Size(70, 22)
        Me.lbl_Year_U.TabIndex = 284
        Me.lbl_Year_U.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(247, 196)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 13)
        Me.Label13.TabIndex = 283
        Me.Label13.Text = "Anno"
        '
        'lbl_AT_U
        '
        Me.lbl_AT_U.BackColor = System.Drawing.Color.White
        Me.lbl_AT_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_AT_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AT_U.ForeColor = System.Drawing.Color.Black
        Me.lbl_AT_U.Location = New System.Drawing.Point(179, 211)
        Me.lbl_AT_U.Name = "lbl_AT_U"
        Me.lbl_AT_U.Size = New System.Drawing.Size(26, 22)
        Me.lbl_AT_U.TabIndex = 282
        Me.lbl_AT_U.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(181, 196)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 13)
        Me.Label15.TabIndex = 281
        Me.Label15.Text = "AT"
        '
        'btn_Clear_U
        '
        Me.btn_Clear_U.BackColor = System.Drawing.Color.White
        Me.btn_Clear_U.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear_U.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear_U.Location = New System.Drawing.Point(478, 313)
        Me.btn_Clear_U.Name = "btn_Clear_U"
        Me.btn_Clear_U.Size = New System.Drawing.Size(52, 52)
        Me.btn_Clear_U.TabIndex = 280
        Me.btn_Clear_U.Text = "Clear"
        Me.btn_Clear_U.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear_U.UseVisualStyleBackColor = False
        '
        'lbl_Call
        '
        Me.lbl_Call.BackColor = System.Drawing.Color.White
        Me.lbl_Call.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Call.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Call.ForeColor = System.Drawing.Color.Red
        Me.lbl_Call.Location = New System.Drawing.Point(15, 65)
        Me.lbl_Call.Name = "lbl_Call"
        Me.lbl_Call.Size = New System.Drawing.Size(140, 22)
        Me.lbl_Call.TabIndex = 279
        Me.lbl_Call.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(390, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 278
        Me.Label3.Text = "Country Rtx WD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lbl_As_U
        '
        Me.lbl_As_U.BackColor = System.Drawing.Color.White
        Me.lbl_As_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_As_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_As_U.ForeColor = System.Drawing.Color.Black
        Me.lbl_As_U.Location = New System.Drawing.Point(138, 212)
        Me.lbl_As_U.Name = "lbl_As_U"
        Me.lbl_As_U.Size = New System.Drawing.Size(26, 22)
        Me.lbl_As_U.TabIndex = 277
        Me.lbl_As_U.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Coun_Rt_Us
        '
        Me.lbl_Coun_Rt_Us.BackColor = System.Drawing.Color.White
        Me.lbl_Coun_Rt_Us.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Coun_Rt_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Coun_Rt_Us.ForeColor = System.Drawing.Color.Black
        Me.lbl_Coun_Rt_Us.Location = New System.Drawing.Point(341, 155)
        Me.lbl_Coun_Rt_Us.Name = "lbl_Coun_Rt_Us"
        Me.lbl_Coun_Rt_Us.Size = New System.Drawing.Size(190, 22)
        Me.lbl_Coun_Rt_Us.TabIndex = 272
        Me.lbl_Coun_Rt_Us.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Awc_U
        '
        Me.lbl_Awc_U.BackColor = System.Drawing.Color.White
        Me.lbl_Awc_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Awc_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Awc_U.ForeColor = System.Drawing.Color.Black
        Me.lbl_Awc_U.Location = New System.Drawing.Point(106, 212)
        Me.lbl_Awc_U.Name = "lbl_Awc_U"
        Me.lbl_Awc_U.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Awc_U.TabIndex = 276
        Me.lbl_Awc_U.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Wd_U
        '
        Me.lbl_Wd_U.BackColor = System.Drawing.Color.White
        Me.lbl_Wd_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Wd_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Wd_U.ForeColor = System.Drawing.Color.Black
        Me.lbl_Wd_U.Location = New System.Drawing.Point(77, 212)
        Me.lbl_Wd_U.Name = "lbl_Wd_U"
        Me.lbl_Wd_U.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Wd_U.TabIndex = 275
        Me.lbl_Wd_U.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Ita_U
        '
        Me.lbl_Ita_U.BackColor = System.Drawing.Color.White
        Me.lbl_Ita_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ita_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ita_U.ForeColor = System.Drawing.Color.Black
        Me.lbl_Ita_U.Location = New System.Drawing.Point(46, 212)
        Me.lbl_Ita_U.Name = "lbl_Ita_U"
        Me.lbl_Ita_U.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Ita_U.TabIndex = 274
        Me.lbl_Ita_U.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Naz_U
        '
        Me.lbl_Naz_U.BackColor = System.Drawing.Color.White
        Me.lbl_Naz_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Naz_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Naz_U.ForeColor = System.Drawing.Color.Black
        Me.lbl_Naz_U.Location = New System.Drawing.Point(12, 212)
        Me.lbl_Naz_U.Name = "lbl_Naz_U"
        Me.lbl_Naz_U.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Naz_U.TabIndex = 273
        Me.lbl_Naz_U.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Coun_Re_Us
        '
        Me.lbl_Coun_Re_Us.BackColor = System.Drawing.Color.White
        Me.lbl_Coun_Re_Us.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Coun_Re_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Coun_Re_Us.ForeColor = System.Drawing.Color.Black
        Me.lbl_Coun_Re_Us.Location = New System.Drawing.Point(75, 155)
        Me.lbl_Coun_Re_Us.Name = "lbl_Coun_Re_Us"
        Me.lbl_Coun_Re_Us.Size = New System.Drawing.Size(190, 22)
        Me.lbl_Coun_Re_Us.TabIndex = 271
        Me.lbl_Coun_Re_Us.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_onor_Us
        '
        Me.lbl_onor_Us.BackColor = System.Drawing.Color.White
        Me.lbl_onor_Us.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_onor_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_onor_Us.ForeColor = System.Drawing.Color.Black
        Me.lbl_onor_Us.Location = New System.Drawing.Point(14, 155)
        Me.lbl_onor_Us.Name = "lbl_onor_Us"
        Me.lbl_onor_Us.Size = New System.Drawing.Size(40, 22)
        Me.lbl_onor_Us.TabIndex = 270
        Me.lbl_onor_Us.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Reg_Rt_Us
        '
        Me.lbl_Reg_Rt_Us.BackColor = System.Drawing.Color.White
        Me.lbl_Reg_Rt_Us.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Reg_Rt_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg_Rt_Us.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Reg_Rt_Us.Location = New System.Drawing.Point(13, 116)
        Me.lbl_Reg_Rt_Us.Name = "lbl_Reg_Rt_Us"
        Me.lbl_Reg_Rt_Us.Size = New System.Drawing.Size(51, 22)
        Me.lbl_Reg_Rt_Us.TabIndex = 269
        Me.lbl_Reg_Rt_Us.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Reg_Re_Us
        '
        Me.lbl_Reg_Re_Us.BackColor = System.Drawing.Color.White
        Me.lbl_Reg_Re_Us.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Reg_Re_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg_Re_Us.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Reg_Re_Us.Location = New System.Drawing.Point(535, 65)
        Me.lbl_Reg_Re_Us.Name = "lbl_Reg_Re_Us"
        Me.lbl_Reg_Re_Us.Size = New System.Drawing.Size(53, 22)
        Me.lbl_Reg_Re_Us.TabIndex = 268
        Me.lbl_Reg_Re_Us.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Uni_Us
        '
        Me.lbl_Uni_Us.BackColor = System.Drawing.Color.White
        Me.lbl_Uni_Us.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Uni_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Uni_Us.ForeColor = System.Drawing.Color.Black
        Me.lbl_Uni_Us.Location = New System.Drawing.Point(158, 328)
        Me.lbl_Uni_Us.Name = "lbl_Uni_Us"
        Me.lbl_Uni_Us.Size = New System.Drawing.Size(34, 22)
        Me.lbl_Uni_Us.TabIndex = 267
        Me.lbl_Uni_Us.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Uni_Us.Visible = False
        '
        'lbl_Pref_Us
        '
        Me.lbl_Pref_Us.BackColor = System.Drawing.Color.White
        Me.lbl_Pref_Us.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Pref_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pref_Us.ForeColor = System.Drawing.Color.Black
        Me.lbl_Pref_Us.Location = New System.Drawing.Point(11, 328)
        Me.lbl_Pref_Us.Name = "lbl_Pref_Us"
        Me.lbl_Pref_Us.Size = New System.Drawing.Size(34, 22)
        Me.lbl_Pref_Us.TabIndex = 266
        Me.lbl_Pref_Us.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Pref_Us.Visible = False
        '
        'lbl_Club_Us
        '
        Me.lbl_Club_Us.BackColor = System.Drawing.Color.White
        Me.lbl_Club_Us.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Club_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Club_Us.ForeColor = System.Drawing.Color.Black
        Me.lbl_Club_Us.Location = New System.Drawing.Point(85, 328)
        Me.lbl_Club_Us.Name = "lbl_Club_Us"
        Me.lbl_Club_Us.Size = New System.Drawing.Size(34, 22)
        Me.lbl_Club_Us.TabIndex = 265
        Me.lbl_Club_Us.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Club_Us.Visible = False
        '
        'btn_Usit_03
        '
        Me.btn_Usit_03.BackColor = System.Drawing.Color.White
        Me.btn_Usit_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Usit_03.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Usit_03.Location = New System.Drawing.Point(537, 311)
        Me.btn_Usit_03.Name = "btn_Usit_03"
        Me.btn_Usit_03.Size = New System.Drawing.Size(52, 52)
        Me.btn_Usit_03.TabIndex = 232
        Me.btn_Usit_03.Text = "Exit"
        Me.btn_Usit_03.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Usit_03.UseVisualStyleBackColor = False
        '
        'lbl_Abi2
        '
        Me.lbl_Abi2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Abi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Abi2.Location = New System.Drawing.Point(35, 182)
        Me.lbl_Abi2.Name = "lbl_Abi2"
        Me.lbl_Abi2.Size = New System.Drawing.Size(76, 15)
        Me.lbl_Abi2.TabIndex = 264
        Me.lbl_Abi2.Text = "Abilitazioni"
        Me.lbl_Abi2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(108, 197)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(31, 13)
        Me.Label23.TabIndex = 263
        Me.Label23.Text = "Awc"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(140, 197)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(29, 13)
        Me.Label24.TabIndex = 262
        Me.Label24.Text = "A.s."
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(78, 197)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 13)
        Me.Label25.TabIndex = 261
        Me.Label25.Text = "W.D."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(48, 197)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 13)
        Me.Label26.TabIndex = 260
        Me.Label26.Text = "Ita"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(11, 197)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 13)
        Me.Label27.TabIndex = 259
        Me.Label27.Text = "Naz"
        '
        'lbl_Cr1
        '
        Me.lbl_Cr1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cr1.Location = New System.Drawing.Point(76, 139)
        Me.lbl_Cr1.Name = "lbl_Cr1"
        Me.lbl_Cr1.Size = New System.Drawing.Size(203, 16)
        Me.lbl_Cr1.TabIndex = 258
        Me.lbl_Cr1.Text = "Country Residenza"
        Me.lbl_Cr1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(537, 139)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(59, 13)
        Me.Label29.TabIndex = 257
        Me.Label29.Text = "It. Estero"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(8, 139)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(71, 13)
        Me.Label30.TabIndex = 255
        Me.Label30.Text = "Staz. Onor."
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(184, 98)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(41, 13)
        Me.Label31.TabIndex = 254
        Me.Label31.Text = "C.a.p."
        '
        'txt_Cap_Rt_Us
        '
        Me.txt_Cap_Rt_Us.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_Cap_Rt_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Cap_Rt_Us.ForeColor = System.Drawing.Color.Blue
        Me.txt_Cap_Rt_Us.Location = New System.Drawing.Point(158, 114)
        Me.txt_Cap_Rt_Us.Name = "txt_Cap_Rt_Us"
        Me.txt_Cap_Rt_Us.Size = New System.Drawing.Size(84, 22)
        Me.txt_Cap_Rt_Us.TabIndex = 252
        Me.txt_Cap_Rt_Us.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(476, 98)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(48, 13)
        Me.Label32.TabIndex = 250
        Me.Label32.Text = "Email 2"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(311, 98)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(37, 13)
        Me.Label44.TabIndex = 253
        Me.Label44.Text = "Email"
        '
        'txt_Ema2_Us
        '
        Me.txt_Ema2_Us.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_Ema2_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ema2_Us.ForeColor = System.Drawing.Color.Blue
        Me.txt_Ema2_Us.Location = New System.Drawing.Point(424, 114)
        Me.txt_Ema2_Us.Name = "txt_Ema2_Us"
        Me.txt_Ema2_Us.Size = New System.Drawing.Size(164, 22)
        Me.txt_Ema2_Us.TabIndex = 246
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(8, 98)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(69, 13)
        Me.Label45.TabIndex = 249
        Me.Label45.Text = "Reg. It Rtx"
        '
        'txt_Ema1_Us
        '
        Me.txt_Ema1_Us.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_Ema1_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ema1_Us.ForeColor = System.Drawing.Color.Blue
        Me.txt_Ema1_Us.Location = New System.Drawing.Point(251, 114)
        Me.txt_Ema1_Us.Name = "txt_Ema1_Us"
        Me.txt_Ema1_Us.Size = New System.Drawing.Size(167, 22)
        Me.txt_Ema1_Us.TabIndex = 251
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(409, 50)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(60, 13)
        Me.Label46.TabIndex = 244
        Me.Label46.Text = "Pv It Res"
        '
        'cmb_Pvre_U
        '
        Me.cmb_Pvre_U.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmb_Pvre_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Pvre_U.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Pvre_U.FormattingEnabled = True
        Me.cmb_Pvre_U.IntegralHeight = False
        Me.cmb_Pvre_U.Location = New System.Drawing.Point(418, 65)
        Me.cmb_Pvre_U.Name = "cmb_Pvre_U"
        Me.cmb_Pvre_U.Size = New System.Drawing.Size(41, 24)
        Me.cmb_Pvre_U.TabIndex = 247
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(527, 50)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(72, 13)
        Me.Label47.TabIndex = 242
        Me.Label47.Text = "Reg. It Res"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(95, 98)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(41, 13)
        Me.Label48.TabIndex = 248
        Me.Label48.Text = "C.a.p."
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(374, 50)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(34, 13)
        Me.Label49.TabIndex = 241
        Me.Label49.Text = "Gen."
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(470, 50)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(57, 13)
        Me.Label50.TabIndex = 240
        Me.Label50.Text = "Pv It Rtx"
        '
        'txt_Cap_Re_Us
        '
        Me.txt_Cap_Re_Us.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_Cap_Re_Us.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Cap_Re_Us.ForeColor = System.Drawing.Color.Blue
        Me.txt_Cap_Re_Us.Location = New System.Drawing.Point(75, 114)
        Me.txt_Cap_Re_Us.Name = "txt_Cap_Re_Us"
        Me.txt_Cap_Re_Us.Size = New System.Drawing.Size(78, 22)
        Me.txt_Cap_Re_Us.TabIndex = 245
        Me.txt_Cap_Re_Us.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Op_Mu
        '
        Me.lbl_Op_Mu.AutoSize = True
        Me.lbl_Op_Mu.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Op_Mu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Op_Mu.ForeColor = System.Drawing.Color.Black
        Me.lbl_Op_Mu.Location = New System.Drawing.Point(233, 50)
        Me.lbl_Op_Mu.Name = "lbl_Op_Mu"
        Me.lbl_Op_Mu.Size = New System.Drawing.Size(63, 13)
        Me.lbl_Op_Mu.TabIndex = 239
        Me.lbl_Op_Mu.Text = "Operatore"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(58, 50)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(51, 13)
        Me.Label52.TabIndex = 238
        Me.Label52.Text = "Callsign"
        '
        'txt_Gen_U
        '
        Me.txt_Gen_U.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_Gen_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Gen_U.ForeColor = System.Drawing.Color.Blue
        Me.txt_Gen_U.Location = New System.Drawing.Point(368, 65)
        Me.txt_Gen_U.Name = "txt_Gen_U"
        Me.txt_Gen_U.Size = New System.Drawing.Size(41, 22)
        Me.txt_Gen_U.TabIndex = 237
        Me.txt_Gen_U.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Oper_U
        '
        Me.txt_Oper_U.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_Oper_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Oper_U.ForeColor = System.Drawing.Color.Blue
        Me.txt_Oper_U.Location = New System.Drawing.Point(162, 65)
        Me.txt_Oper_U.Name = "txt_Oper_U"
        Me.txt_Oper_U.Size = New System.Drawing.Size(201, 22)
        Me.txt_Oper_U.TabIndex = 236
        '
        'cmb_Pvrt_U
        '
        Me.cmb_Pvrt_U.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmb_Pvrt_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Pvrt_U.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Pvrt_U.FormattingEnabled = True
        Me.cmb_Pvrt_U.IntegralHeight = False
        Me.cmb_Pvrt_U.Location = New System.Drawing.Point(476, 65)
        Me.cmb_Pvrt_U.Name = "cmb_Pvrt_U"
        Me.cmb_Pvrt_U.Size = New System.Drawing.Size(41, 24)
        Me.cmb_Pvrt_U.TabIndex = 243
        '
        'btn_Salv_03
        '
        Me.btn_Salv_03.BackColor = System.Drawing.Color.White
        Me.btn_Salv_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Salv_03.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Salv_03.Location = New System.Drawing.Point(413, 313)
        Me.btn_Salv_03.Name = "btn_Salv_03"
        Me.btn_Salv_03.Size = New System.Drawing.Size(56, 50)
        Me.btn_Salv_03.TabIndex = 234
        Me.btn_Salv_03.Text = "Save"
        Me.btn_Salv_03.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Salv_03.UseVisualStyleBackColor = False
        '
        'lbl_Avv_Mu
        '
        Me.lbl_Avv_Mu.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_Mu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_Mu.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_Mu.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_Mu.Location = New System.Drawing.Point(11, 240)
        Me.lbl_Avv_Mu.Name = "lbl_Avv_Mu"
        Me.lbl_Avv_Mu.Size = New System.Drawing.Size(577, 68)
        Me.lbl_Avv_Mu.TabIndex = 235
        Me.lbl_Avv_Mu.Text = "Avvisi"
        Me.lbl_Avv_Mu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Tit_User
        '
        Me.lbl_Tit_User.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_User.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_User.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_User.Location = New System.Drawing.Point(8, 3)
        Me.lbl_Tit_User.Name = "lbl_Tit_User"
        Me.lbl_Tit_User.Size = New System.Drawing.Size(589, 39)
        Me.lbl_Tit_User.TabIndex = 233
        Me.lbl_Tit_User.Text = "Modifica Utente Registrato"
        Me.lbl_Tit_User.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Ie_U
        '
        Me.lbl_Ie_U.BackColor = System.Drawing.Color.White
        Me.lbl_Ie_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ie_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ie_U.ForeColor = System.Drawing.Color.Black
        Me.lbl_Ie_U.Location = New System.Drawing.Point(548, 155)
        Me.lbl_Ie_U.Name = "lbl_Ie_U"
        Me.lbl_Ie_U.Size = New System.Drawing.Size(40, 22)
        Me.lbl_Ie_U.TabIndex = 292
        Me.lbl_Ie_U.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm_Anag_User
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 374)
        Me.Controls.Add(Me.lbl_Ie_U)
        Me.Controls.Add(Me.lbl_Sig_Con_U)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.cmb_Zon_U)
        Me.Controls.Add(Me.lbl_Desc_Con_U)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.cmb_Country_F)
        Me.Controls.Add(Me.lbl_Year_U)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lbl_AT_U)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btn_Clear_U)
        Me.Controls.Add(Me.lbl_Call)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_As_U)
        Me.Controls.Add(Me.lbl_Coun_Rt_Us)
        Me.Controls.Add(Me.lbl_Awc_U)
        Me.Controls.Add(Me.lbl_Wd_U)
        Me.Controls.Add(Me.lbl_Ita_U)
        Me.Controls.Add(Me.lbl_Naz_U)
        Me.Controls.Add(Me.lbl_Coun_Re_Us)
        Me.Controls.Add(Me.lbl_onor_Us)
        Me.Controls.Add(Me.lbl_Reg_Rt_Us)
        Me.Controls.Add(Me.lbl_Reg_Re_Us)
        Me.Controls.Add(Me.lbl_Uni_Us)
        Me.Controls.Add(Me.lbl_Pref_Us)
        Me.Controls.Add(Me.lbl_Club_Us)
        Me.Controls.Add(Me.btn_Usit_03)
        Me.Controls.Add(Me.lbl_Abi2)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.lbl_Cr1)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txt_Cap_Rt_Us)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.txt_Ema2_Us)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.txt_Ema1_Us)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.cmb_Pvre_U)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.txt_Cap_Re_Us)
        Me.Controls.Add(Me.lbl_Op_Mu)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.txt_Gen_U)
        Me.Controls.Add(Me.txt_Oper_U)
        Me.Controls.Add(Me.cmb_Pvrt_U)
        Me.Controls.Add(Me.btn_Salv_03)
        Me.Controls.Add(Me.lbl_Avv_Mu)
        Me.Controls.Add(Me.lbl_Tit_User)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_Anag_User"
        Me.Text = "Anagrafica User"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tim_Ritar As System.Windows.Forms.Timer
    Friend WithEvents lbl_Sig_Con_U As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents cmb_Zon_U As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Desc_Con_U As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmb_Country_F As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Year_U As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_AT_U As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btn_Clear_U As System.Windows.Forms.Button
    Friend WithEvents lbl_Call As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_As_U As System.Windows.Forms.Label
    Friend WithEvents lbl_Coun_Rt_Us As System.Windows.Forms.Label
    Friend WithEvents lbl_Awc_U As System.Windows.Forms.Label
    Friend WithEvents lbl_Wd_U As System.Windows.Forms.Label
    Friend WithEvents lbl_Ita_U As System.Windows.Forms.Label
    Friend WithEvents lbl_Naz_U As System.Windows.Forms.Label
    Friend WithEvents lbl_Coun_Re_Us As System.Windows.Forms.Label
    Friend WithEvents lbl_onor_Us As System.Windows.Forms.Label
    Friend WithEvents lbl_Reg_Rt_Us As System.Windows.Forms.Label
    Friend WithEvents lbl_Reg_Re_Us As System.Windows.Forms.Label
    Friend WithEvents lbl_Uni_Us As System.Windows.Forms.Label
    Friend WithEvents lbl_Pref_Us As System.Windows.Forms.Label
    Friend WithEvents lbl_Club_Us As System.Windows.Forms.Label
    Friend WithEvents btn_Usit_03 As System.Windows.Forms.Button
    Friend WithEvents lbl_Abi2 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lbl_Cr1 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents txt_Cap_Rt_Us As System.Windows.Forms.TextBox
    Private WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txt_Ema2_Us As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txt_Ema1_Us As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cmb_Pvre_U As System.Windows.Forms.ComboBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txt_Cap_Re_Us As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Op_Mu As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txt_Gen_U As System.Windows.Forms.TextBox
    Friend WithEvents txt_Oper_U As System.Windows.Forms.TextBox
    Friend WithEvents cmb_Pvrt_U As System.Windows.Forms.ComboBox
    Friend WithEvents btn_Salv_03 As System.Windows.Forms.Button
    Friend WithEvents lbl_Avv_Mu As System.Windows.Forms.Label
    Friend WithEvents lbl_Tit_User As System.Windows.Forms.Label
    Friend WithEvents lbl_Ie_U As System.Windows.Forms.Label
End Class
