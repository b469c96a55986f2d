<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Ins_Anag_Log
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
        Me.lbl_Zon_S = New System.Windows.Forms.Label()
        Me.lbl_Coun_Rtx = New System.Windows.Forms.Label()
        Me.lbl_Pre_S = New System.Windows.Forms.Label()
        Me.lbl_Stroke = New System.Windows.Forms.Label()
        Me.lbl_O_I = New System.Windows.Forms.Label()
        Me.lbl_C_i = New System.Windows.Forms.Label()
        Me.lbl_U_I = New System.Windows.Forms.Label()
        Me.lbl_P_I = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_Reg_Rt_I = New System.Windows.Forms.Label()
        Me.lbl_Reg_Re_I = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.cmb_Pvre = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cmb_Pvrt = New System.Windows.Forms.ComboBox()
        Me.lbl_Year_I = New System.Windows.Forms.Label()
        Me.lbl_Anno = New System.Windows.Forms.Label()
        Me.lbl_As = New System.Windows.Forms.Label()
        Me.lbl_Awc = New System.Windows.Forms.Label()
        Me.lbl_Wd = New System.Windows.Forms.Label()
        Me.lbl_Ita = New System.Windows.Forms.Label()
        Me.lbl_Naz = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.lbl_Abi = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_Call_Log = New System.Windows.Forms.Label()
        Me.btn_Exi_M = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Desc_Contin = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbl_Cq_C = New System.Windows.Forms.Label()
        Me.txt_Gen_M = New System.Windows.Forms.TextBox()
        Me.lbl_AT_N_M = New System.Windows.Forms.Label()
        Me.lbl_Coun_Lm = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_Oper_I = New System.Windows.Forms.TextBox()
        Me.lbl_Op = New System.Windows.Forms.Label()
        Me.btn_Clear_M = New System.Windows.Forms.Button()
        Me.btn_Sav_M = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_It = New System.Windows.Forms.Label()
        Me.lbl_Zone = New System.Windows.Forms.Label()
        Me.Cmb_Ite = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lbl_Zon_S
        '
        Me.lbl_Zon_S.BackColor = System.Drawing.Color.White
        Me.lbl_Zon_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Zon_S.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Zon_S.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Zon_S.Location = New System.Drawing.Point(380, 97)
        Me.lbl_Zon_S.Name = "lbl_Zon_S"
        Me.lbl_Zon_S.Size = New System.Drawing.Size(50, 22)
        Me.lbl_Zon_S.TabIndex = 667
        Me.lbl_Zon_S.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Zon_S.Visible = False
        '
        'lbl_Coun_Rtx
        '
        Me.lbl_Coun_Rtx.BackColor = System.Drawing.Color.White
        Me.lbl_Coun_Rtx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Coun_Rtx.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Coun_Rtx.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Coun_Rtx.Location = New System.Drawing.Point(380, 121)
        Me.lbl_Coun_Rtx.Name = "lbl_Coun_Rtx"
        Me.lbl_Coun_Rtx.Size = New System.Drawing.Size(50, 22)
        Me.lbl_Coun_Rtx.TabIndex = 666
        Me.lbl_Coun_Rtx.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Coun_Rtx.Visible = False
        '
        'lbl_Pre_S
        '
        Me.lbl_Pre_S.BackColor = System.Drawing.Color.White
        Me.lbl_Pre_S.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Pre_S.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pre_S.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Pre_S.Location = New System.Drawing.Point(339, 98)
        Me.lbl_Pre_S.Name = "lbl_Pre_S"
        Me.lbl_Pre_S.Size = New System.Drawing.Size(31, 22)
        Me.lbl_Pre_S.TabIndex = 665
        Me.lbl_Pre_S.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Stroke
        '
        Me.lbl_Stroke.BackColor = System.Drawing.Color.White
        Me.lbl_Stroke.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Stroke.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Stroke.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Stroke.Location = New System.Drawing.Point(339, 121)
        Me.lbl_Stroke.Name = "lbl_Stroke"
        Me.lbl_Stroke.Size = New System.Drawing.Size(18, 22)
        Me.lbl_Stroke.TabIndex = 664
        Me.lbl_Stroke.Text = "N"
        Me.lbl_Stroke.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Stroke.Visible = False
        '
        'lbl_O_I
        '
        Me.lbl_O_I.BackColor = System.Drawing.Color.White
        Me.lbl_O_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_O_I.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_O_I.ForeColor = System.Drawing.Color.Blue
        Me.lbl_O_I.Location = New System.Drawing.Point(448, 69)
        Me.lbl_O_I.Name = "lbl_O_I"
        Me.lbl_O_I.Size = New System.Drawing.Size(26, 22)
        Me.lbl_O_I.TabIndex = 661
        Me.lbl_O_I.Text = "N"
        Me.lbl_O_I.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_O_I.Visible = False
        '
        'lbl_C_i
        '
        Me.lbl_C_i.BackColor = System.Drawing.Color.White
        Me.lbl_C_i.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_C_i.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_C_i.ForeColor = System.Drawing.Color.Blue
        Me.lbl_C_i.Location = New System.Drawing.Point(299, 121)
        Me.lbl_C_i.Name = "lbl_C_i"
        Me.lbl_C_i.Size = New System.Drawing.Size(11, 22)
        Me.lbl_C_i.TabIndex = 660
        Me.lbl_C_i.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_C_i.Visible = False
        '
        'lbl_U_I
        '
        Me.lbl_U_I.BackColor = System.Drawing.Color.White
        Me.lbl_U_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_U_I.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_U_I.ForeColor = System.Drawing.Color.Blue
        Me.lbl_U_I.Location = New System.Drawing.Point(316, 121)
        Me.lbl_U_I.Name = "lbl_U_I"
        Me.lbl_U_I.Size = New System.Drawing.Size(11, 22)
        Me.lbl_U_I.TabIndex = 659
        Me.lbl_U_I.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_U_I.Visible = False
        '
        'lbl_P_I
        '
        Me.lbl_P_I.BackColor = System.Drawing.Color.White
        Me.lbl_P_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_P_I.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_P_I.ForeColor = System.Drawing.Color.Blue
        Me.lbl_P_I.Location = New System.Drawing.Point(299, 97)
        Me.lbl_P_I.Name = "lbl_P_I"
        Me.lbl_P_I.Size = New System.Drawing.Size(28, 22)
        Me.lbl_P_I.TabIndex = 658
        Me.lbl_P_I.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(571, 14)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 13)
        Me.Label7.TabIndex = 657
        Me.Label7.Text = "Rtx"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(562, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 656
        Me.Label8.Text = "Reg. It"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(446, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 655
        Me.Label5.Text = "Pv It"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(388, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 654
        Me.Label4.Text = "Pv It"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(513, 14)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(29, 13)
        Me.Label35.TabIndex = 653
        Me.Label35.Text = "Res"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(504, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 652
        Me.Label3.Text = "Reg. It"
        '
        'lbl_Reg_Rt_I
        '
        Me.lbl_Reg_Rt_I.BackColor = System.Drawing.Color.White
        Me.lbl_Reg_Rt_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Reg_Rt_I.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg_Rt_I.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Reg_Rt_I.Location = New System.Drawing.Point(560, 31)
        Me.lbl_Reg_Rt_I.Name = "lbl_Reg_Rt_I"
        Me.lbl_Reg_Rt_I.Size = New System.Drawing.Size(48, 22)
        Me.lbl_Reg_Rt_I.TabIndex = 650
        Me.lbl_Reg_Rt_I.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Reg_Re_I
        '
        Me.lbl_Reg_Re_I.BackColor = System.Drawing.Color.White
        Me.lbl_Reg_Re_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Reg_Re_I.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg_Re_I.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Reg_Re_I.Location = New System.Drawing.Point(506, 31)
        Me.lbl_Reg_Re_I.Name = "lbl_Reg_Re_I"
        Me.lbl_Reg_Re_I.Size = New System.Drawing.Size(48, 22)
        Me.lbl_Reg_Re_I.TabIndex = 648
        Me.lbl_Reg_Re_I.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(392, 14)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(29, 13)
        Me.Label40.TabIndex = 651
        Me.Label40.Text = "Res"
        '
        'cmb_Pvre
        '
        Me.cmb_Pvre.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Pvre.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Pvre.FormattingEnabled = True
        Me.cmb_Pvre.IntegralHeight = False
        Me.cmb_Pvre.Location = New System.Drawing.Point(386, 30)
        Me.cmb_Pvre.MaxDropDownItems = 10
        Me.cmb_Pvre.Name = "cmb_Pvre"
        Me.cmb_Pvre.Size = New System.Drawing.Size(41, 24)
        Me.cmb_Pvre.TabIndex = 615
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(451, 14)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(26, 13)
        Me.Label37.TabIndex = 649
        Me.Label37.Text = "Rtx"
        '
        'cmb_Pvrt
        '
        Me.cmb_Pvrt.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Pvrt.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Pvrt.FormattingEnabled = True
        Me.cmb_Pvrt.IntegralHeight = False
        Me.cmb_Pvrt.Location = New System.Drawing.Point(444, 30)
        Me.cmb_Pvrt.MaxDropDownItems = 10
        Me.cmb_Pvrt.Name = "cmb_Pvrt"
        Me.cmb_Pvrt.Size = New System.Drawing.Size(41, 24)
        Me.cmb_Pvrt.TabIndex = 616
        '
        'lbl_Year_I
        '
        Me.lbl_Year_I.BackColor = System.Drawing.Color.White
        Me.lbl_Year_I.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Year_I.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Year_I.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Year_I.Location = New System.Drawing.Point(169, 121)
        Me.lbl_Year_I.Name = "lbl_Year_I"
        Me.lbl_Year_I.Size = New System.Drawing.Size(70, 22)
        Me.lbl_Year_I.TabIndex = 647
        Me.lbl_Year_I.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Anno
        '
        Me.lbl_Anno.AutoSize = True
        Me.lbl_Anno.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Anno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Anno.Location = New System.Drawing.Point(190, 106)
        Me.lbl_Anno.Name = "lbl_Anno"
        Me.lbl_Anno.Size = New System.Drawing.Size(36, 13)
        Me.lbl_Anno.TabIndex = 646
        Me.lbl_Anno.Text = "Anno"
        '
        'lbl_As
        '
        Me.lbl_As.BackColor = System.Drawing.Color.White
        Me.lbl_As.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_As.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_As.ForeColor = System.Drawing.Color.Blue
        Me.lbl_As.Location = New System.Drawing.Point(137, 121)
        Me.lbl_As.Name = "lbl_As"
        Me.lbl_As.Size = New System.Drawing.Size(26, 22)
        Me.lbl_As.TabIndex = 639
        Me.lbl_As.Text = "N"
        Me.lbl_As.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Awc
        '
        Me.lbl_Awc.BackColor = System.Drawing.Color.White
        Me.lbl_Awc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Awc.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Awc.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Awc.Location = New System.Drawing.Point(106, 121)
        Me.lbl_Awc.Name = "lbl_Awc"
        Me.lbl_Awc.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Awc.TabIndex = 638
        Me.lbl_Awc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Wd
        '
        Me.lbl_Wd.BackColor = System.Drawing.Color.White
        Me.lbl_Wd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Wd.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Wd.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Wd.Location = New System.Drawing.Point(76, 121)
        Me.lbl_Wd.Name = "lbl_Wd"
        Me.lbl_Wd.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Wd.TabIndex = 637
        Me.lbl_Wd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Ita
        '
        Me.lbl_Ita.BackColor = System.Drawing.Color.White
        Me.lbl_Ita.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ita.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ita.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Ita.Location = New System.Drawing.Point(45, 121)
        Me.lbl_Ita.Name = "lbl_Ita"
        Me.lbl_Ita.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Ita.TabIndex = 636
        Me.lbl_Ita.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Naz
        '
        Me.lbl_Naz.BackColor = System.Drawing.Color.White
        Me.lbl_Naz.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Naz.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Naz.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Naz.Location = New System.Drawing.Point(14, 121)
        Me.lbl_Naz.Name = "lbl_Naz"
        Me.lbl_Naz.Size = New System.Drawing.Size(26, 22)
        Me.lbl_Naz.TabIndex = 635
        Me.lbl_Naz.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(108, 106)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(31, 13)
        Me.Label65.TabIndex = 645
        Me.Label65.Text = "Awc"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(139, 106)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(29, 13)
        Me.Label66.TabIndex = 644
        Me.Label66.Text = "A.s."
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(74, 106)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(36, 13)
        Me.Label67.TabIndex = 643
        Me.Label67.Text = "W.D."
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(47, 106)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(22, 13)
        Me.Label68.TabIndex = 642
        Me.Label68.Text = "Ita"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(15, 106)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(29, 13)
        Me.Label69.TabIndex = 641
        Me.Label69.Text = "Naz"
        '
        'lbl_Abi
        '
        Me.lbl_Abi.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Abi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Abi.Location = New System.Drawing.Point(15, 92)
        Me.lbl_Abi.Name = "lbl_Abi"
        Me.lbl_Abi.Size = New System.Drawing.Size(148, 14)
        Me.lbl_Abi.TabIndex = 640
        Me.lbl_Abi.Text = "Abilitazioni"
        Me.lbl_Abi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(66, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 16)
        Me.Label2.TabIndex = 634
        Me.Label2.Text = "Callsign"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Call_Log
        '
        Me.lbl_Call_Log.BackColor = System.Drawing.Color.White
        Me.lbl_Call_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Call_Log.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Call_Log.ForeColor = System.Drawing.Color.Red
        Me.lbl_Call_Log.Location = New System.Drawing.Point(14, 31)
        Me.lbl_Call_Log.Name = "lbl_Call_Log"
        Me.lbl_Call_Log.Size = New System.Drawing.Size(142, 21)
        Me.lbl_Call_Log.TabIndex = 633
        Me.lbl_Call_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Exi_M
        '
        Me.btn_Exi_M.BackColor = System.Drawing.Color.White
        Me.btn_Exi_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exi_M.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Exi_M.Location = New System.Drawing.Point(560, 97)
        Me.btn_Exi_M.Name = "btn_Exi_M"
        Me.btn_Exi_M.Size = New System.Drawing.Size(50, 50)
        Me.btn_Exi_M.TabIndex = 621
        Me.btn_Exi_M.Text = "Exit"
        Me.btn_Exi_M.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Exi_M.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(184, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 16)
        Me.Label1.TabIndex = 632
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Desc_Contin
        '
        Me.lbl_Desc_Contin.BackColor = System.Drawing.Color.White
        Me.lbl_Desc_Contin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Desc_Contin.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Desc_Contin.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Desc_Contin.Location = New System.Drawing.Point(123, 70)
        Me.lbl_Desc_Contin.Name = "lbl_Desc_Contin"
        Me.lbl_Desc_Contin.Size = New System.Drawing.Size(142, 21)
        Me.lbl_Desc_Contin.TabIndex = 631
        Me.lbl_Desc_Contin.Text = "EUROPE"
        Me.lbl_Desc_Contin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(78, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 16)
        Me.Label14.TabIndex = 629
        Me.Label14.Text = "Cont."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Cq_C
        '
        Me.lbl_Cq_C.BackColor = System.Drawing.Color.White
        Me.lbl_Cq_C.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Cq_C.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cq_C.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Cq_C.Location = New System.Drawing.Point(72, 70)
        Me.lbl_Cq_C.Name = "lbl_Cq_C"
        Me.lbl_Cq_C.Size = New System.Drawing.Size(45, 21)
        Me.lbl_Cq_C.TabIndex = 628
        Me.lbl_Cq_C.Text = "EU"
        Me.lbl_Cq_C.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Gen_M
        '
        Me.txt_Gen_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Gen_M.ForeColor = System.Drawing.Color.Blue
        Me.txt_Gen_M.Location = New System.Drawing.Point(347, 31)
        Me.txt_Gen_M.Name = "txt_Gen_M"
        Me.txt_Gen_M.Size = New System.Drawing.Size(23, 22)
        Me.txt_Gen_M.TabIndex = 614
        Me.txt_Gen_M.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_AT_N_M
        '
        Me.lbl_AT_N_M.BackColor = System.Drawing.Color.White
        Me.lbl_AT_N_M.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_AT_N_M.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_AT_N_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_AT_N_M.Location = New System.Drawing.Point(263, 121)
        Me.lbl_AT_N_M.Name = "lbl_AT_N_M"
        Me.lbl_AT_N_M.Size = New System.Drawing.Size(13, 21)
        Me.lbl_AT_N_M.TabIndex = 626
        Me.lbl_AT_N_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_AT_N_M.Visible = False
        '
        'lbl_Coun_Lm
        '
        Me.lbl_Coun_Lm.BackColor = System.Drawing.Color.White
        Me.lbl_Coun_Lm.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Coun_Lm.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Coun_Lm.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Coun_Lm.Location = New System.Drawing.Point(271, 70)
        Me.lbl_Coun_Lm.Name = "lbl_Coun_Lm"
        Me.lbl_Coun_Lm.Size = New System.Drawing.Size(159, 21)
        Me.lbl_Coun_Lm.TabIndex = 625
        Me.lbl_Coun_Lm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(325, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 16)
        Me.Label6.TabIndex = 624
        Me.Label6.Text = "Country" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(260, 105)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 15)
        Me.Label11.TabIndex = 627
        Me.Label11.Text = "AT"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label11.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(336, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 16)
        Me.Label9.TabIndex = 623
        Me.Label9.Text = "Gen"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Oper_I
        '
        Me.txt_Oper_I.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Oper_I.ForeColor = System.Drawing.Color.Blue
        Me.txt_Oper_I.Location = New System.Drawing.Point(162, 31)
        Me.txt_Oper_I.Name = "txt_Oper_I"
        Me.txt_Oper_I.Size = New System.Drawing.Size(174, 22)
        Me.txt_Oper_I.TabIndex = 613
        Me.txt_Oper_I.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Op
        '
        Me.lbl_Op.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Op.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Op.Location = New System.Drawing.Point(162, 14)
        Me.lbl_Op.Name = "lbl_Op"
        Me.lbl_Op.Size = New System.Drawing.Size(174, 15)
        Me.lbl_Op.TabIndex = 622
        Me.lbl_Op.Text = "Operatore F3 - F4"
        Me.lbl_Op.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Clear_M
        '
        Me.btn_Clear_M.BackColor = System.Drawing.Color.White
        Me.btn_Clear_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear_M.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear_M.Location = New System.Drawing.Point(504, 97)
        Me.btn_Clear_M.Name = "btn_Clear_M"
        Me.btn_Clear_M.Size = New System.Drawing.Size(50, 50)
        Me.btn_Clear_M.TabIndex = 620
        Me.btn_Clear_M.Text = "Clear"
        Me.btn_Clear_M.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear_M.UseVisualStyleBackColor = False
        '
        'btn_Sav_M
        '
        Me.btn_Sav_M.BackColor = System.Drawing.Color.White
        Me.btn_Sav_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sav_M.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sav_M.Location = New System.Drawing.Point(448, 97)
        Me.btn_Sav_M.Name = "btn_Sav_M"
        Me.btn_Sav_M.Size = New System.Drawing.Size(50, 50)
        Me.btn_Sav_M.TabIndex = 619
        Me.btn_Sav_M.Text = "Save"
        Me.btn_Sav_M.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav_M.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(22, 54)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 16)
        Me.Label15.TabIndex = 630
        Me.Label15.Text = "Zone"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(451, 52)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(23, 15)
        Me.Label13.TabIndex = 663
        Me.Label13.Text = "On."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label13.Visible = False
        '
        'lbl_It
        '
        Me.lbl_It.BackColor = System.Drawing.Color.Transparent
        Me.lbl_It.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_It.Location = New System.Drawing.Point(576, 53)
        Me.lbl_It.Name = "lbl_It"
        Me.lbl_It.Size = New System.Drawing.Size(38, 16)
        Me.lbl_It.TabIndex = 662
        Me.lbl_It.Text = "It Es."
        Me.lbl_It.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_It.Visible = False
        '
        'lbl_Zone
        '
        Me.lbl_Zone.BackColor = System.Drawing.Color.White
        Me.lbl_Zone.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Zone.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Zone.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Zone.Location = New System.Drawing.Point(12, 70)
        Me.lbl_Zone.Name = "lbl_Zone"
        Me.lbl_Zone.Size = New System.Drawing.Size(45, 21)
        Me.lbl_Zone.TabIndex = 669
        Me.lbl_Zone.Text = "15"
        Me.lbl_Zone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Cmb_Ite
        '
        Me.Cmb_Ite.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmb_Ite.ForeColor = System.Drawing.Color.Blue
        Me.Cmb_Ite.FormattingEnabled = True
        Me.Cmb_Ite.IntegralHeight = False
        Me.Cmb_Ite.Items.AddRange(New Object() {"Y", "N"})
        Me.Cmb_Ite.Location = New System.Drawing.Point(567, 67)
        Me.Cmb_Ite.MaxDropDownItems = 10
        Me.Cmb_Ite.Name = "Cmb_Ite"
        Me.Cmb_Ite.Size = New System.Drawing.Size(41, 24)
        Me.Cmb_Ite.TabIndex = 671
        '
        'frm_Ins_Anag_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 153)
        Me.Controls.Add(Me.Cmb_Ite)
        Me.Controls.Add(Me.lbl_Zone)
        Me.Controls.Add(Me.lbl_Zon_S)
        Me.Controls.Add(Me.lbl_Coun_Rtx)
        Me.Controls.Add(Me.lbl_Pre_S)
        Me.Controls.Add(Me.lbl_Stroke)
        Me.Controls.Add(Me.lbl_O_I)
        Me.Controls.Add(Me.lbl_C_i)
        Me.Controls.Add(Me.lbl_U_I)
        Me.Controls.Add(Me.lbl_P_I)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_Reg_Rt_I)
        Me.Controls.Add(Me.lbl_Reg_Re_I)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.cmb_Pvre)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.cmb_Pvrt)
        Me.Controls.Add(Me.lbl_Year_I)
        Me.Controls.Add(Me.lbl_Anno)
        Me.Controls.Add(Me.lbl_As)
        Me.Controls.Add(Me.lbl_Awc)
        Me.Controls.Add(Me.lbl_Wd)
        Me.Controls.Add(Me.lbl_Ita)
        Me.Controls.Add(Me.lbl_Naz)
        Me.Controls.Add(Me.Label65)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.Label67)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.lbl_Abi)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_Call_Log)
        Me.Controls.Add(Me.btn_Exi_M)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Desc_Contin)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lbl_Cq_C)
        Me.Controls.Add(Me.txt_Gen_M)
        Me.Controls.Add(Me.lbl_AT_N_M)
        Me.Controls.Add(Me.lbl_Coun_Lm)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_Oper_I)
        Me.Controls.Add(Me.btn_Clear_M)
        Me.Controls.Add(Me.btn_Sav_M)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lbl_It)
        Me.Controls.Add(Me.lbl_Op)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_Ins_Anag_Log"
        Me.Text = "frm_Ins_Anag_Log"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Zon_S As System.Windows.Forms.Label
    Friend WithEvents lbl_Coun_Rtx As System.Windows.Forms.Label
    Friend WithEvents lbl_Pre_S As System.Windows.Forms.Label
    Friend WithEvents lbl_Stroke As System.Windows.Forms.Label
    Friend WithEvents lbl_O_I As System.Windows.Forms.Label
    Friend WithEvents lbl_C_i As System.Windows.Forms.Label
    Friend WithEvents lbl_U_I As System.Windows.Forms.Label
    Friend WithEvents lbl_P_I As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Reg_Rt_I As System.Windows.Forms.Label
    Friend WithEvents lbl_Reg_Re_I As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cmb_Pvre As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmb_Pvrt As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Year_I As System.Windows.Forms.Label
    Friend WithEvents lbl_Anno As System.Windows.Forms.Label
    Friend WithEvents lbl_As As System.Windows.Forms.Label
    Friend WithEvents lbl_Awc As System.Windows.Forms.Label
    Friend WithEvents lbl_Wd As System.Windows.Forms.Label
    Friend WithEvents lbl_Ita As System.Windows.Forms.Label
    Friend WithEvents lbl_Naz As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents lbl_Abi As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Call_Log As System.Windows.Forms.Label
    Friend WithEvents btn_Exi_M As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Desc_Contin As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbl_Cq_C As System.Windows.Forms.Label
    Friend WithEvents txt_Gen_M As System.Windows.Forms.TextBox
    Friend WithEvents lbl_AT_N_M As System.Windows.Forms.Label
    Friend WithEvents lbl_Coun_Lm As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_Oper_I As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Op As System.Windows.Forms.Label
    Friend WithEvents btn_Clear_M As System.Windows.Forms.Button
    Friend WithEvents btn_Sav_M As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_It As System.Windows.Forms.Label
    Friend WithEvents lbl_Zone As System.Windows.Forms.Label
    Friend WithEvents Cmb_Ite As System.Windows.Forms.ComboBox
End Class
