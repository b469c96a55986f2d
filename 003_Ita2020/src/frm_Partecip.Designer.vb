<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Partecip
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Partecip))
        Me.lbl_Agg_N = New System.Windows.Forms.Label
        Me.rdb_all = New System.Windows.Forms.RadioButton
        Me.rdb_P20 = New System.Windows.Forms.RadioButton
        Me.rdb_Ap = New System.Windows.Forms.RadioButton
        Me.rdb_Ar = New System.Windows.Forms.RadioButton
        Me.lbl_Nu_P = New System.Windows.Forms.Label
        Me.lbl_Num_Part = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_Op1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbl_Abil_Sos = New System.Windows.Forms.Label
        Me.lbl_Re_R = New System.Windows.Forms.Label
        Me.lbl_Pv_R = New System.Windows.Forms.Label
        Me.lbl_Gen_St = New System.Windows.Forms.Label
        Me.lbl_Ope_St = New System.Windows.Forms.Label
        Me.lbl_Staz = New System.Windows.Forms.Label
        Me.lbl_Avv_P = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.btn_Cle = New System.Windows.Forms.Button
        Me.btn_Exi = New System.Windows.Forms.Button
        Me.dgv_Part = New System.Windows.Forms.DataGridView
        Me.lbl_Tit_Par = New System.Windows.Forms.Label
        Me.cmb_Prov = New System.Windows.Forms.ComboBox
        Me.cmb_Reg = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.cmb_Pref = New System.Windows.Forms.ComboBox
        Me.Pan_Ric = New System.Windows.Forms.Panel
        Me.btn_Find_P = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.lbl_Ope_D = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.lbl_Ope_U = New System.Windows.Forms.Label
        Me.lbl_Ope_Pr = New System.Windows.Forms.Label
        Me.txt_Uni_L = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lbl_Uni_Mi = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lbl_Uni_U = New System.Windows.Forms.Label
        Me.lbl_Uni_M = New System.Windows.Forms.Label
        Me.lbl_Op = New System.Windows.Forms.Label
        Me.txt_Ope_P = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl_Re_Rt = New System.Windows.Forms.Label
        Me.lbl_Pv_Rt = New System.Windows.Forms.Label
        Me.Rdb_NoAT = New System.Windows.Forms.RadioButton
        CType(Me.dgv_Part, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Ric.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_Agg_N
        '
        Me.lbl_Agg_N.AutoSize = True
        Me.lbl_Agg_N.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Agg_N.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Agg_N.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Agg_N.Location = New System.Drawing.Point(327, 290)
        Me.lbl_Agg_N.Name = "lbl_Agg_N"
        Me.lbl_Agg_N.Size = New System.Drawing.Size(47, 16)
        Me.lbl_Agg_N.TabIndex = 420
        Me.lbl_Agg_N.Text = "0.2017"
        Me.lbl_Agg_N.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rdb_all
        '
        Me.rdb_all.AutoSize = True
        Me.rdb_all.BackColor = System.Drawing.Color.Transparent
        Me.rdb_all.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_all.Location = New System.Drawing.Point(9, 290)
        Me.rdb_all.Name = "rdb_all"
        Me.rdb_all.Size = New System.Drawing.Size(51, 17)
        Me.rdb_all.TabIndex = 419
        Me.rdb_all.Text = "Tutti"
        Me.rdb_all.UseVisualStyleBackColor = False
        '
        'rdb_P20
        '
        Me.rdb_P20.AutoSize = True
        Me.rdb_P20.BackColor = System.Drawing.Color.Transparent
        Me.rdb_P20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_P20.Location = New System.Drawing.Point(65, 290)
        Me.rdb_P20.Name = "rdb_P20"
        Me.rdb_P20.Size = New System.Drawing.Size(51, 17)
        Me.rdb_P20.TabIndex = 418
        Me.rdb_P20.Text = "P 20"
        Me.rdb_P20.UseVisualStyleBackColor = False
        '
        'rdb_Ap
        '
        Me.rdb_Ap.AutoSize = True
        Me.rdb_Ap.BackColor = System.Drawing.Color.Transparent
        Me.rdb_Ap.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Ap.Location = New System.Drawing.Point(434, 287)
        Me.rdb_Ap.Name = "rdb_Ap"
        Me.rdb_Ap.Size = New System.Drawing.Size(76, 17)
        Me.rdb_Ap.TabIndex = 417
        Me.rdb_Ap.Text = "Award P."
        Me.rdb_Ap.UseVisualStyleBackColor = False
        Me.rdb_Ap.Visible = False
        '
        'rdb_Ar
        '
        Me.rdb_Ar.AutoSize = True
        Me.rdb_Ar.BackColor = System.Drawing.Color.Transparent
        Me.rdb_Ar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Ar.Location = New System.Drawing.Point(517, 287)
        Me.rdb_Ar.Name = "rdb_Ar"
        Me.rdb_Ar.Size = New System.Drawing.Size(77, 17)
        Me.rdb_Ar.TabIndex = 416
        Me.rdb_Ar.Text = "Award R."
        Me.rdb_Ar.UseVisualStyleBackColor = False
        Me.rdb_Ar.Visible = False
        '
        'lbl_Nu_P
        '
        Me.lbl_Nu_P.AutoSize = True
        Me.lbl_Nu_P.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Nu_P.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Nu_P.Location = New System.Drawing.Point(531, 233)
        Me.lbl_Nu_P.Name = "lbl_Nu_P"
        Me.lbl_Nu_P.Size = New System.Drawing.Size(63, 16)
        Me.lbl_Nu_P.TabIndex = 390
        Me.lbl_Nu_P.Text = "Partecipanti"
        '
        'lbl_Num_Part
        '
        Me.lbl_Num_Part.BackColor = System.Drawing.Color.White
        Me.lbl_Num_Part.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Num_Part.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num_Part.ForeColor = System.Drawing.Color.Red
        Me.lbl_Num_Part.Location = New System.Drawing.Point(529, 251)
        Me.lbl_Num_Part.Name = "lbl_Num_Part"
        Me.lbl_Num_Part.Size = New System.Drawing.Size(65, 25)
        Me.lbl_Num_Part.TabIndex = 389
        Me.lbl_Num_Part.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(496, 234)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 16)
        Me.Label13.TabIndex = 387
        Me.Label13.Text = "A. s."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(332, 234)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 16)
        Me.Label6.TabIndex = 383
        Me.Label6.Text = "Reg Re"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(287, 234)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 16)
        Me.Label5.TabIndex = 382
        Me.Label5.Text = "Pv Re"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(246, 234)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 16)
        Me.Label4.TabIndex = 381
        Me.Label4.Text = "Gen."
        '
        'lbl_Op1
        '
        Me.lbl_Op1.AutoSize = True
        Me.lbl_Op1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Op1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Op1.Location = New System.Drawing.Point(150, 233)
        Me.lbl_Op1.Name = "lbl_Op1"
        Me.lbl_Op1.Size = New System.Drawing.Size(54, 16)
        Me.lbl_Op1.TabIndex = 380
        Me.lbl_Op1.Text = "Operatore"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(47, 235)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 16)
        Me.Label2.TabIndex = 379
        Me.Label2.Text = "Call"
        '
        'lbl_Abil_Sos
        '
        Me.lbl_Abil_Sos.BackColor = System.Drawing.Color.White
        Me.lbl_Abil_Sos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Abil_Sos.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Abil_Sos.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Abil_Sos.Location = New System.Drawing.Point(495, 251)
        Me.lbl_Abil_Sos.Name = "lbl_Abil_Sos"
        Me.lbl_Abil_Sos.Size = New System.Drawing.Size(28, 25)
        Me.lbl_Abil_Sos.TabIndex = 378
        Me.lbl_Abil_Sos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Re_R
        '
        Me.lbl_Re_R.BackColor = System.Drawing.Color.White
        Me.lbl_Re_R.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Re_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Re_R.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Re_R.Location = New System.Drawing.Point(330, 251)
        Me.lbl_Re_R.Name = "lbl_Re_R"
        Me.lbl_Re_R.Size = New System.Drawing.Size(44, 25)
        Me.lbl_Re_R.TabIndex = 373
        Me.lbl_Re_R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Pv_R
        '
        Me.lbl_Pv_R.BackColor = System.Drawing.Color.White
        Me.lbl_Pv_R.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Pv_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pv_R.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Pv_R.Location = New System.Drawing.Point(287, 251)
        Me.lbl_Pv_R.Name = "lbl_Pv_R"
        Me.lbl_Pv_R.Size = New System.Drawing.Size(37, 25)
        Me.lbl_Pv_R.TabIndex = 372
        Me.lbl_Pv_R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Gen_St
        '
        Me.lbl_Gen_St.BackColor = System.Drawing.Color.White
        Me.lbl_Gen_St.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Gen_St.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Gen_St.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Gen_St.Location = New System.Drawing.Point(244, 251)
        Me.lbl_Gen_St.Name = "lbl_Gen_St"
        Me.lbl_Gen_St.Size = New System.Drawing.Size(37, 25)
        Me.lbl_Gen_St.TabIndex = 371
        Me.lbl_Gen_St.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Ope_St
        '
        Me.lbl_Ope_St.BackColor = System.Drawing.Color.White
        Me.lbl_Ope_St.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ope_St.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ope_St.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Ope_St.Location = New System.Drawing.Point(106, 251)
        Me.lbl_Ope_St.Name = "lbl_Ope_St"
        Me.lbl_Ope_St.Size = New System.Drawing.Size(126, 25)
        Me.lbl_Ope_St.TabIndex = 370
        Me.lbl_Ope_St.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Staz
        '
        Me.lbl_Staz.BackColor = System.Drawing.Color.White
        Me.lbl_Staz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Staz.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Staz.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Staz.Location = New System.Drawing.Point(9, 251)
        Me.lbl_Staz.Name = "lbl_Staz"
        Me.lbl_Staz.Size = New System.Drawing.Size(90, 25)
        Me.lbl_Staz.TabIndex = 369
        Me.lbl_Staz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Avv_P
        '
        Me.lbl_Avv_P.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avv_P.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_P.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_P.Location = New System.Drawing.Point(8, 166)
        Me.lbl_Avv_P.Name = "lbl_Avv_P"
        Me.lbl_Avv_P.Size = New System.Drawing.Size(585, 66)
        Me.lbl_Avv_P.TabIndex = 368
        Me.lbl_Avv_P.Text = "Avvisi"
        Me.lbl_Avv_P.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Avv_P.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(123, 325)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 16)
        Me.Label1.TabIndex = 363
        Me.Label1.Text = "Prefix"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(16, 323)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 16)
        Me.Label12.TabIndex = 365
        Me.Label12.Text = "Prov."
        '
        'btn_Cle
        '
        Me.btn_Cle.BackColor = System.Drawing.Color.White
        Me.btn_Cle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Cle.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Cle.Location = New System.Drawing.Point(480, 317)
        Me.btn_Cle.Name = "btn_Cle"
        Me.btn_Cle.Size = New System.Drawing.Size(54, 56)
        Me.btn_Cle.TabIndex = 358
        Me.btn_Cle.Text = "Clear"
        Me.btn_Cle.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Cle.UseVisualStyleBackColor = False
        '
        'btn_Exi
        '
        Me.btn_Exi.BackColor = System.Drawing.Color.White
        Me.btn_Exi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Exi.Location = New System.Drawing.Point(540, 316)
        Me.btn_Exi.Name = "btn_Exi"
        Me.btn_Exi.Size = New System.Drawing.Size(54, 56)
        Me.btn_Exi.TabIndex = 357
        Me.btn_Exi.Text = "Exit"
        Me.btn_Exi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Exi.UseVisualStyleBackColor = False
        '
        'dgv_Part
        '
        Me.dgv_Part.AllowUserToAddRows = False
        Me.dgv_Part.AllowUserToDeleteRows = False
        Me.dgv_Part.AllowUserToResizeColumns = False
        Me.dgv_Part.AllowUserToResizeRows = False
        Me.dgv_Part.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.[DisableResizing]
        Me.dgv_Part.Location = New System.Drawing.Point(8, 47)
        Me.dgv_Part.MultiSelect = False
        Me.dgv_Part.Name = "dgv_Part"
        Me.dgv_Part.ReadOnly = True
        Me.dgv_Part.RowHeadersWidth = 25
        Me.dgv_Part.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.[DisableResizing]
        Me.dgv_Part.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Part.Size = New System.Drawing.Size(585, 185)
        Me.dgv_Part.TabIndex = 360
        '
        'lbl_Tit_Par
        '
        Me.lbl_Tit_Par.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Par.Font = New System.Drawing.Font("Comic Sans MS", 26.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Par.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Par.Location = New System.Drawing.Point(8, -3)
        Me.lbl_Tit_Par.Name = "lbl_Tit_Par"
        Me.lbl_Tit_Par.Size = New System.Drawing.Size(586, 52)
        Me.lbl_Tit_Par.TabIndex = 359
        Me.lbl_Tit_Par.Text = "Partecipanti"
        Me.lbl_Tit_Par.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb_Prov
        '
        Me.cmb_Prov.FormattingEnabled = True
        Me.cmb_Prov.IntegralHeight = False
        Me.cmb_Prov.Location = New System.Drawing.Point(9, 342)
        Me.cmb_Prov.Name = "cmb_Prov"
        Me.cmb_Prov.Size = New System.Drawing.Size(45, 21)
        Me.cmb_Prov.TabIndex = 427
        '
        'cmb_Reg
        '
        Me.cmb_Reg.FormattingEnabled = True
        Me.cmb_Reg.IntegralHeight = False
        Me.cmb_Reg.Location = New System.Drawing.Point(58, 342)
        Me.cmb_Reg.Name = "cmb_Reg"
        Me.cmb_Reg.Size = New System.Drawing.Size(56, 21)
        Me.cmb_Reg.TabIndex = 428
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(64, 324)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 16)
        Me.Label15.TabIndex = 429
        Me.Label15.Text = "Regione"
        '
        'cmb_Pref
        '
        Me.cmb_Pref.FormattingEnabled = True
        Me.cmb_Pref.Location = New System.Drawing.Point(118, 342)
        Me.cmb_Pref.Name = "cmb_Pref"
        Me.cmb_Pref.Size = New System.Drawing.Size(45, 21)
        Me.cmb_Pref.TabIndex = 430
        '
        'Pan_Ric
        '
        Me.Pan_Ric.BackColor = System.Drawing.Color.GreenYellow
        Me.Pan_Ric.Controls.Add(Me.btn_Find_P)
        Me.Pan_Ric.Controls.Add(Me.Label3)
        Me.Pan_Ric.Controls.Add(Me.Label32)
        Me.Pan_Ric.Controls.Add(Me.Label33)
        Me.Pan_Ric.Controls.Add(Me.lbl_Ope_D)
        Me.Pan_Ric.Controls.Add(Me.Label35)
        Me.Pan_Ric.Controls.Add(Me.lbl_Ope_U)
        Me.Pan_Ric.Controls.Add(Me.lbl_Ope_Pr)
        Me.Pan_Ric.Controls.Add(Me.txt_Uni_L)
        Me.Pan_Ric.Controls.Add(Me.Label20)
        Me.Pan_Ric.Controls.Add(Me.Label21)
        Me.Pan_Ric.Controls.Add(Me.lbl_Uni_Mi)
        Me.Pan_Ric.Controls.Add(Me.Label23)
        Me.Pan_Ric.Controls.Add(Me.lbl_Uni_U)
        Me.Pan_Ric.Controls.Add(Me.lbl_Uni_M)
        Me.Pan_Ric.Controls.Add(Me.lbl_Op)
        Me.Pan_Ric.Controls.Add(Me.txt_Ope_P)
        Me.Pan_Ric.Controls.Add(Me.Label11)
        Me.Pan_Ric.Location = New System.Drawing.Point(169, 320)
        Me.Pan_Ric.Name = "Pan_Ric"
        Me.Pan_Ric.Size = New System.Drawing.Size(305, 52)
        Me.Pan_Ric.TabIndex = 431
        '
        'btn_Find_P
        '
        Me.btn_Find_P.BackColor = System.Drawing.Color.White
        Me.btn_Find_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find_P.Location = New System.Drawing.Point(265, 15)
        Me.btn_Find_P.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_Find_P.Name = "btn_Find_P"
        Me.btn_Find_P.Size = New System.Drawing.Size(28, 34)
        Me.btn_Find_P.TabIndex = 426
        Me.btn_Find_P.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find_P.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(269, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 16)
        Me.Label3.TabIndex = 439
        Me.Label3.Text = "F9"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(245, 10)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(17, 16)
        Me.Label32.TabIndex = 434
        Me.Label32.Text = "%"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(245, 35)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 16)
        Me.Label33.TabIndex = 438
        Me.Label33.Text = "%"
        '
        'lbl_Ope_D
        '
        Me.lbl_Ope_D.BackColor = System.Drawing.Color.White
        Me.lbl_Ope_D.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ope_D.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ope_D.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Ope_D.Location = New System.Drawing.Point(231, 36)
        Me.lbl_Ope_D.Name = "lbl_Ope_D"
        Me.lbl_Ope_D.Size = New System.Drawing.Size(11, 12)
        Me.lbl_Ope_D.TabIndex = 437
        Me.lbl_Ope_D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(245, 23)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(14, 16)
        Me.Label35.TabIndex = 436
        Me.Label35.Text = "="
        '
        'lbl_Ope_U
        '
        Me.lbl_Ope_U.BackColor = System.Drawing.Color.Blue
        Me.lbl_Ope_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ope_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ope_U.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Ope_U.Location = New System.Drawing.Point(231, 24)
        Me.lbl_Ope_U.Name = "lbl_Ope_U"
        Me.lbl_Ope_U.Size = New System.Drawing.Size(11, 12)
        Me.lbl_Ope_U.TabIndex = 435
        Me.lbl_Ope_U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Ope_Pr
        '
        Me.lbl_Ope_Pr.BackColor = System.Drawing.Color.White
        Me.lbl_Ope_Pr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ope_Pr.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ope_Pr.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Ope_Pr.Location = New System.Drawing.Point(231, 13)
        Me.lbl_Ope_Pr.Name = "lbl_Ope_Pr"
        Me.lbl_Ope_Pr.Size = New System.Drawing.Size(11, 12)
        Me.lbl_Ope_Pr.TabIndex = 433
        Me.lbl_Ope_Pr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Uni_L
        '
        Me.txt_Uni_L.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Uni_L.ForeColor = System.Drawing.Color.Blue
        Me.txt_Uni_L.Location = New System.Drawing.Point(10, 22)
        Me.txt_Uni_L.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txt_Uni_L.Name = "txt_Uni_L"
        Me.txt_Uni_L.Size = New System.Drawing.Size(53, 21)
        Me.txt_Uni_L.TabIndex = 422
        Me.txt_Uni_L.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(82, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 16)
        Me.Label20.TabIndex = 428
        Me.Label20.Text = ">"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(82, 35)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 16)
        Me.Label21.TabIndex = 432
        Me.Label21.Text = "<"
        '
        'lbl_Uni_Mi
        '
        Me.lbl_Uni_Mi.BackColor = System.Drawing.Color.White
        Me.lbl_Uni_Mi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Uni_Mi.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Uni_Mi.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Uni_Mi.Location = New System.Drawing.Point(68, 38)
        Me.lbl_Uni_Mi.Name = "lbl_Uni_Mi"
        Me.lbl_Uni_Mi.Size = New System.Drawing.Size(11, 12)
        Me.lbl_Uni_Mi.TabIndex = 431
        Me.lbl_Uni_Mi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(82, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 16)
        Me.Label23.TabIndex = 430
        Me.Label23.Text = "="
        '
        'lbl_Uni_U
        '
        Me.lbl_Uni_U.BackColor = System.Drawing.Color.Blue
        Me.lbl_Uni_U.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Uni_U.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Uni_U.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Uni_U.Location = New System.Drawing.Point(68, 26)
        Me.lbl_Uni_U.Name = "lbl_Uni_U"
        Me.lbl_Uni_U.Size = New System.Drawing.Size(11, 12)
        Me.lbl_Uni_U.TabIndex = 429
        Me.lbl_Uni_U.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Uni_M
        '
        Me.lbl_Uni_M.BackColor = System.Drawing.Color.White
        Me.lbl_Uni_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Uni_M.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Uni_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Uni_M.Location = New System.Drawing.Point(68, 15)
        Me.lbl_Uni_M.Name = "lbl_Uni_M"
        Me.lbl_Uni_M.Size = New System.Drawing.Size(11, 12)
        Me.lbl_Uni_M.TabIndex = 427
        Me.lbl_Uni_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Op
        '
        Me.lbl_Op.AutoSize = True
        Me.lbl_Op.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Op.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Op.Location = New System.Drawing.Point(139, 3)
        Me.lbl_Op.Name = "lbl_Op"
        Me.lbl_Op.Size = New System.Drawing.Size(54, 16)
        Me.lbl_Op.TabIndex = 425
        Me.lbl_Op.Text = "Operatore"
        '
        'txt_Ope_P
        '
        Me.txt_Ope_P.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ope_P.ForeColor = System.Drawing.Color.Blue
        Me.txt_Ope_P.Location = New System.Drawing.Point(101, 22)
        Me.txt_Ope_P.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txt_Ope_P.Name = "txt_Ope_P"
        Me.txt_Ope_P.Size = New System.Drawing.Size(125, 21)
        Me.txt_Ope_P.TabIndex = 424
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(23, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 16)
        Me.Label11.TabIndex = 423
        Me.Label11.Text = "Unit"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(427, 234)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 16)
        Me.Label7.TabIndex = 435
        Me.Label7.Text = "Reg Rtx"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(382, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 16)
        Me.Label8.TabIndex = 434
        Me.Label8.Text = "Pv Rtx"
        '
        'lbl_Re_Rt
        '
        Me.lbl_Re_Rt.BackColor = System.Drawing.Color.White
        Me.lbl_Re_Rt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Re_Rt.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Re_Rt.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Re_Rt.Location = New System.Drawing.Point(425, 251)
        Me.lbl_Re_Rt.Name = "lbl_Re_Rt"
        Me.lbl_Re_Rt.Size = New System.Drawing.Size(44, 25)
        Me.lbl_Re_Rt.TabIndex = 433
        Me.lbl_Re_Rt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Pv_Rt
        '
        Me.lbl_Pv_Rt.BackColor = System.Drawing.Color.White
        Me.lbl_Pv_Rt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Pv_Rt.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pv_Rt.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Pv_Rt.Location = New System.Drawing.Point(382, 251)
        Me.lbl_Pv_Rt.Name = "lbl_Pv_Rt"
        Me.lbl_Pv_Rt.Size = New System.Drawing.Size(37, 25)
        Me.lbl_Pv_Rt.TabIndex = 432
        Me.lbl_Pv_Rt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Rdb_NoAT
        '
        Me.Rdb_NoAT.AutoSize = True
        Me.Rdb_NoAT.BackColor = System.Drawing.Color.Transparent
        Me.Rdb_NoAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rdb_NoAT.Location = New System.Drawing.Point(122, 290)
        Me.Rdb_NoAT.Name = "Rdb_NoAT"
        Me.Rdb_NoAT.Size = New System.Drawing.Size(68, 17)
        Me.Rdb_NoAT.TabIndex = 436
        Me.Rdb_NoAT.Text = "Non AT"
        Me.Rdb_NoAT.UseVisualStyleBackColor = False
        '
        'frm_Partecip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 378)
        Me.Controls.Add(Me.Rdb_NoAT)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lbl_Re_Rt)
        Me.Controls.Add(Me.lbl_Pv_Rt)
        Me.Controls.Add(Me.Pan_Ric)
        Me.Controls.Add(Me.cmb_Pref)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmb_Reg)
        Me.Controls.Add(Me.cmb_Prov)
        Me.Controls.Add(Me.lbl_Agg_N)
        Me.Controls.Add(Me.rdb_all)
        Me.Controls.Add(Me.rdb_P20)
        Me.Controls.Add(Me.rdb_Ap)
        Me.Controls.Add(Me.rdb_Ar)
        Me.Controls.Add(Me.lbl_Nu_P)
        Me.Controls.Add(Me.lbl_Num_Part)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_Op1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_Abil_Sos)
        Me.Controls.Add(Me.lbl_Re_R)
        Me.Controls.Add(Me.lbl_Pv_R)
        Me.Controls.Add(Me.lbl_Gen_St)
        Me.Controls.Add(Me.lbl_Ope_St)
        Me.Controls.Add(Me.lbl_Staz)
        Me.Controls.Add(Me.lbl_Avv_P)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.btn_Cle)
        Me.Controls.Add(Me.btn_Exi)
        Me.Controls.Add(Me.dgv_Part)
        Me.Controls.Add(Me.lbl_Tit_Par)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_Partecip"
        Me.Text = "Elenco Partecipanti"
        Me.TopMost = True
        CType(Me.dgv_Part, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Ric.ResumeLayout(False)
        Me.Pan_Ric.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Agg_N As System.Windows.Forms.Label
    Friend WithEvents rdb_all As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_P20 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Ap As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Ar As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Nu_P As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_Part As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Op1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Abil_Sos As System.Windows.Forms.Label
    Friend WithEvents lbl_Re_R As System.Windows.Forms.Label
    Friend WithEvents lbl_Pv_R As System.Windows.Forms.Label
    Friend WithEvents lbl_Gen_St As System.Windows.Forms.Label
    Friend WithEvents lbl_Ope_St As System.Windows.Forms.Label
    Friend WithEvents lbl_Staz As System.Windows.Forms.Label
    Friend WithEvents lbl_Avv_P As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btn_Cle As System.Windows.Forms.Button
    Friend WithEvents btn_Exi As System.Windows.Forms.Button
    Friend WithEvents dgv_Part As System.Windows.Forms.DataGridView
    Friend WithEvents lbl_Tit_Par As System.Windows.Forms.Label
    Friend WithEvents cmb_Prov As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Reg As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmb_Pref As System.Windows.Forms.ComboBox
    Friend WithEvents Pan_Ric As System.Windows.Forms.Panel
    Friend WithEvents btn_Find_P As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents lbl_Ope_D As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lbl_Ope_U As System.Windows.Forms.Label
    Friend WithEvents lbl_Ope_Pr As System.Windows.Forms.Label
    Friend WithEvents txt_Uni_L As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lbl_Uni_Mi As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lbl_Uni_U As System.Windows.Forms.Label
    Friend WithEvents lbl_Uni_M As System.Windows.Forms.Label
    Friend WithEvents lbl_Op As System.Windows.Forms.Label
    Friend WithEvents txt_Ope_P As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Re_Rt As System.Windows.Forms.Label
    Friend WithEvents lbl_Pv_Rt As System.Windows.Forms.Label
    Friend WithEvents Rdb_NoAT As System.Windows.Forms.RadioButton
End Class
