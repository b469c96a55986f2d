Partial Class frm_Crea_Log
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Crea_Log))
        Me.lbl_Cou_Res = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.pan_Multi = New System.Windows.Forms.Panel()
        Me.Txt_Club_M2 = New System.Windows.Forms.TextBox()
        Me.Txt_Club_M1 = New System.Windows.Forms.TextBox()
        Me.btn_Mod_2o = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txt_Pv_R_M2 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txt_Pv_R_M1 = New System.Windows.Forms.TextBox()
        Me.txt_MF_M2 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_MF_M1 = New System.Windows.Forms.TextBox()
        Me.btn_Find_M2 = New System.Windows.Forms.Button()
        Me.btn_Find_M1 = New System.Windows.Forms.Button()
        Me.txt_Ope_M1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_Uni_M2 = New System.Windows.Forms.TextBox()
        Me.txt_Pref_M2 = New System.Windows.Forms.TextBox()
        Me.txt_Uni_M1 = New System.Windows.Forms.TextBox()
        Me.txt_Pref_M1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_Ope_M2 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btn_Mod_3o = New System.Windows.Forms.Button()
        Me.lbl_Cou_M1_Res = New System.Windows.Forms.Label()
        Me.lbl_Cou_M2_Res = New System.Windows.Forms.Label()
        Me.lbl_Cou_M1 = New System.Windows.Forms.Label()
        Me.lbl_Cou_M2 = New System.Windows.Forms.Label()
        Me.lbl_Da_Ti = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lbl_Log_Name = New System.Windows.Forms.Label()
        Me.btn_Clear = New System.Windows.Forms.Button()
        Me.lbl_Avvi = New System.Windows.Forms.Label()
        Me.txt_MF = New System.Windows.Forms.TextBox()
        Me.chb_Cart = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbl_Titolo = New System.Windows.Forms.Label()
        Me.chb_Multi = New System.Windows.Forms.CheckBox()
        Me.txt_Reg_R = New System.Windows.Forms.TextBox()
        Me.txt_Reg_T = New System.Windows.Forms.TextBox()
        Me.txt_Pv_R = New System.Windows.Forms.TextBox()
        Me.txt_Pv_T = New System.Windows.Forms.TextBox()
        Me.txt_Ope = New System.Windows.Forms.TextBox()
        Me.txt_Uni = New System.Windows.Forms.TextBox()
        Me.btn_Find = New System.Windows.Forms.Button()
        Me.btn_Esci = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.pan_Desc = New System.Windows.Forms.Panel()
        Me.lbl_Desc = New System.Windows.Forms.Label()
        Me.btn_Crea = New System.Windows.Forms.Button()
        Me.btn_Ins_An = New System.Windows.Forms.Button()
        Me.txt_Cou_Rtx = New System.Windows.Forms.TextBox()
        Me.btn_Modif = New System.Windows.Forms.Button()
        Me.txt_P20 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.pic_2 = New System.Windows.Forms.PictureBox()
        Me.pic_1 = New System.Windows.Forms.PictureBox()
        Me.lbl_Log_Num = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lbl_Pre_S = New System.Windows.Forms.Label()
        Me.lbl_Pre = New System.Windows.Forms.Label()
        Me.lbl_Anno = New System.Windows.Forms.Label()
        Me.lbl_Year = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btn_Agg_Au = New System.Windows.Forms.Button()
        Me.tim_Avv = New System.Windows.Forms.Timer(Me.components)
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lbl_Prtx = New System.Windows.Forms.Label()
        Me.tim_Find = New System.Windows.Forms.Timer(Me.components)
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txt_Ema = New System.Windows.Forms.TextBox()
        Me.Txt_Club = New System.Windows.Forms.TextBox()
        Me.Txt_Pref = New System.Windows.Forms.TextBox()
        Me.pan_Multi.SuspendLayout()
        Me.pan_Desc.SuspendLayout()
        CType(Me.pic_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_Cou_Res
        '
        Me.lbl_Cou_Res.AutoSize = True
        Me.lbl_Cou_Res.Location = New System.Drawing.Point(313, 270)
        Me.lbl_Cou_Res.Name = "lbl_Cou_Res"
        Me.lbl_Cou_Res.Size = New System.Drawing.Size(13, 13)
        Me.lbl_Cou_Res.TabIndex = 192
        Me.lbl_Cou_Res.Text = "0"
        Me.lbl_Cou_Res.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(241, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(98, 16)
        Me.Label16.TabIndex = 104
        Me.Label16.Text = "Secondo Operatore"
        '
        'pan_Multi
        '
        Me.pan_Multi.BackColor = System.Drawing.Color.Transparent
        Me.pan_Multi.Controls.Add(Me.Txt_Club_M2)
        Me.pan_Multi.Controls.Add(Me.Txt_Club_M1)
        Me.pan_Multi.Controls.Add(Me.btn_Mod_2o)
        Me.pan_Multi.Controls.Add(Me.Label27)
        Me.pan_Multi.Controls.Add(Me.Label26)
        Me.pan_Multi.Controls.Add(Me.Label23)
        Me.pan_Multi.Controls.Add(Me.txt_Pv_R_M2)
        Me.pan_Multi.Controls.Add(Me.Label21)
        Me.pan_Multi.Controls.Add(Me.txt_Pv_R_M1)
        Me.pan_Multi.Controls.Add(Me.txt_MF_M2)
        Me.pan_Multi.Controls.Add(Me.Label20)
        Me.pan_Multi.Controls.Add(Me.txt_MF_M1)
        Me.pan_Multi.Controls.Add(Me.btn_Find_M2)
        Me.pan_Multi.Controls.Add(Me.btn_Find_M1)
        Me.pan_Multi.Controls.Add(Me.txt_Ope_M1)
        Me.pan_Multi.Controls.Add(Me.Label17)
        Me.pan_Multi.Controls.Add(Me.Label16)
        Me.pan_Multi.Controls.Add(Me.txt_Uni_M2)
        Me.pan_Multi.Controls.Add(Me.txt_Pref_M2)
        Me.pan_Multi.Controls.Add(Me.txt_Uni_M1)
        Me.pan_Multi.Controls.Add(Me.txt_Pref_M1)
        Me.pan_Multi.Controls.Add(Me.Label13)
        Me.pan_Multi.Controls.Add(Me.Label14)
        Me.pan_Multi.Controls.Add(Me.Label15)
        Me.pan_Multi.Controls.Add(Me.Label8)
        Me.pan_Multi.Controls.Add(Me.Label9)
        Me.pan_Multi.Controls.Add(Me.Label10)
        Me.pan_Multi.Controls.Add(Me.txt_Ope_M2)
        Me.pan_Multi.Controls.Add(Me.Label19)
        Me.pan_Multi.Controls.Add(Me.btn_Mod_3o)
        Me.pan_Multi.Location = New System.Drawing.Point(9, 171)
        Me.pan_Multi.Name = "pan_Multi"
        Me.pan_Multi.Size = New System.Drawing.Size(527, 94)
        Me.pan_Multi.TabIndex = 179
        Me.pan_Multi.Visible = False
        '
        'Txt_Club_M2
        '
        Me.Txt_Club_M2.BackColor = System.Drawing.Color.White
        Me.Txt_Club_M2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Club_M2.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Club_M2.Location = New System.Drawing.Point(55, 59)
        Me.Txt_Club_M2.Name = "Txt_Club_M2"
        Me.Txt_Club_M2.Size = New System.Drawing.Size(41, 22)
        Me.Txt_Club_M2.TabIndex = 618
        Me.Txt_Club_M2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Club_M1
        '
        Me.Txt_Club_M1.BackColor = System.Drawing.Color.White
        Me.Txt_Club_M1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Club_M1.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Club_M1.Location = New System.Drawing.Point(55, 18)
        Me.Txt_Club_M1.Name = "Txt_Club_M1"
        Me.Txt_Club_M1.Size = New System.Drawing.Size(41, 22)
        Me.Txt_Club_M1.TabIndex = 617
        Me.Txt_Club_M1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Mod_2o
        '
        Me.btn_Mod_2o.BackColor = System.Drawing.Color.White
        Me.btn_Mod_2o.Enabled = False
        Me.btn_Mod_2o.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mod_2o.Location = New System.Drawing.Point(494, 18)
        Me.btn_Mod_2o.Name = "btn_Mod_2o"
        Me.btn_Mod_2o.Size = New System.Drawing.Size(28, 26)
        Me.btn_Mod_2o.TabIndex = 185
        Me.btn_Mod_2o.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Mod_2o.UseVisualStyleBackColor = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(494, 42)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(37, 16)
        Me.Label27.TabIndex = 197
        Me.Label27.Text = "M odif"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(494, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 16)
        Me.Label26.TabIndex = 196
        Me.Label26.Text = "M odif"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(447, 42)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(41, 16)
        Me.Label23.TabIndex = 115
        Me.Label23.Text = "Pv Res"
        '
        'txt_Pv_R_M2
        '
        Me.txt_Pv_R_M2.BackColor = System.Drawing.Color.White
        Me.txt_Pv_R_M2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pv_R_M2.ForeColor = System.Drawing.Color.Blue
        Me.txt_Pv_R_M2.Location = New System.Drawing.Point(447, 59)
        Me.txt_Pv_R_M2.Name = "txt_Pv_R_M2"
        Me.txt_Pv_R_M2.ReadOnly = True
        Me.txt_Pv_R_M2.Size = New System.Drawing.Size(32, 22)
        Me.txt_Pv_R_M2.TabIndex = 114
        Me.txt_Pv_R_M2.Tag = "X"
        Me.txt_Pv_R_M2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(447, 1)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 16)
        Me.Label21.TabIndex = 113
        Me.Label21.Text = "Pv Res"
        '
        'txt_Pv_R_M1
        '
        Me.txt_Pv_R_M1.BackColor = System.Drawing.Color.White
        Me.txt_Pv_R_M1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pv_R_M1.ForeColor = System.Drawing.Color.Blue
        Me.txt_Pv_R_M1.Location = New System.Drawing.Point(447, 18)
        Me.txt_Pv_R_M1.Name = "txt_Pv_R_M1"
        Me.txt_Pv_R_M1.ReadOnly = True
        Me.txt_Pv_R_M1.Size = New System.Drawing.Size(32, 22)
        Me.txt_Pv_R_M1.TabIndex = 112
        Me.txt_Pv_R_M1.Tag = "X"
        Me.txt_Pv_R_M1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_MF_M2
        '
        Me.txt_MF_M2.BackColor = System.Drawing.Color.White
        Me.txt_MF_M2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MF_M2.ForeColor = System.Drawing.Color.Blue
        Me.txt_MF_M2.Location = New System.Drawing.Point(399, 58)
        Me.txt_MF_M2.Name = "txt_MF_M2"
        Me.txt_MF_M2.ReadOnly = True
        Me.txt_MF_M2.Size = New System.Drawing.Size(42, 22)
        Me.txt_MF_M2.TabIndex = 110
        Me.txt_MF_M2.Tag = "X"
        Me.txt_MF_M2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(405, 40)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 16)
        Me.Label20.TabIndex = 111
        Me.Label20.Text = "Gen"
        '
        'txt_MF_M1
        '
        Me.txt_MF_M1.BackColor = System.Drawing.Color.White
        Me.txt_MF_M1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MF_M1.ForeColor = System.Drawing.Color.Blue
        Me.txt_MF_M1.Location = New System.Drawing.Point(399, 18)
        Me.txt_MF_M1.Name = "txt_MF_M1"
        Me.txt_MF_M1.ReadOnly = True
        Me.txt_MF_M1.Size = New System.Drawing.Size(42, 22)
        Me.txt_MF_M1.TabIndex = 108
        Me.txt_MF_M1.Tag = "X"
        Me.txt_MF_M1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Find_M2
        '
        Me.btn_Find_M2.BackColor = System.Drawing.Color.White
        Me.btn_Find_M2.Enabled = False
        Me.btn_Find_M2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find_M2.Location = New System.Drawing.Point(155, 53)
        Me.btn_Find_M2.Name = "btn_Find_M2"
        Me.btn_Find_M2.Size = New System.Drawing.Size(28, 28)
        Me.btn_Find_M2.TabIndex = 107
        Me.btn_Find_M2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find_M2.UseVisualStyleBackColor = False
        '
        'btn_Find_M1
        '
        Me.btn_Find_M1.BackColor = System.Drawing.Color.White
        Me.btn_Find_M1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find_M1.Location = New System.Drawing.Point(155, 12)
        Me.btn_Find_M1.Name = "btn_Find_M1"
        Me.btn_Find_M1.Size = New System.Drawing.Size(28, 28)
        Me.btn_Find_M1.TabIndex = 106
        Me.btn_Find_M1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find_M1.UseVisualStyleBackColor = False
        '
        'txt_Ope_M1
        '
        Me.txt_Ope_M1.BackColor = System.Drawing.Color.White
        Me.txt_Ope_M1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ope_M1.ForeColor = System.Drawing.Color.Blue
        Me.txt_Ope_M1.Location = New System.Drawing.Point(189, 18)
        Me.txt_Ope_M1.Name = "txt_Ope_M1"
        Me.txt_Ope_M1.ReadOnly = True
        Me.txt_Ope_M1.Size = New System.Drawing.Size(202, 22)
        Me.txt_Ope_M1.TabIndex = 15
        Me.txt_Ope_M1.Tag = "X"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(246, 42)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 16)
        Me.Label17.TabIndex = 105
        Me.Label17.Text = "Terzo Operatore"
        '
        'txt_Uni_M2
        '
        Me.txt_Uni_M2.BackColor = System.Drawing.Color.White
        Me.txt_Uni_M2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Uni_M2.ForeColor = System.Drawing.Color.Blue
        Me.txt_Uni_M2.Location = New System.Drawing.Point(103, 58)
        Me.txt_Uni_M2.Name = "txt_Uni_M2"
        Me.txt_Uni_M2.ReadOnly = True
        Me.txt_Uni_M2.Size = New System.Drawing.Size(50, 22)
        Me.txt_Uni_M2.TabIndex = 18
        Me.txt_Uni_M2.Tag = "X"
        Me.txt_Uni_M2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Pref_M2
        '
        Me.txt_Pref_M2.BackColor = System.Drawing.Color.White
        Me.txt_Pref_M2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pref_M2.ForeColor = System.Drawing.Color.Blue
        Me.txt_Pref_M2.Location = New System.Drawing.Point(3, 58)
        Me.txt_Pref_M2.Name = "txt_Pref_M2"
        Me.txt_Pref_M2.ReadOnly = True
        Me.txt_Pref_M2.Size = New System.Drawing.Size(45, 22)
        Me.txt_Pref_M2.TabIndex = 16
        Me.txt_Pref_M2.Tag = "X"
        Me.txt_Pref_M2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Uni_M1
        '
        Me.txt_Uni_M1.BackColor = System.Drawing.Color.White
        Me.txt_Uni_M1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Uni_M1.ForeColor = System.Drawing.Color.Blue
        Me.txt_Uni_M1.Location = New System.Drawing.Point(103, 18)
        Me.txt_Uni_M1.Name = "txt_Uni_M1"
        Me.txt_Uni_M1.Size = New System.Drawing.Size(50, 22)
        Me.txt_Uni_M1.TabIndex = 14
        Me.txt_Uni_M1.Tag = "X"
        Me.txt_Uni_M1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Pref_M1
        '
        Me.txt_Pref_M1.BackColor = System.Drawing.Color.White
        Me.txt_Pref_M1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pref_M1.ForeColor = System.Drawing.Color.Blue
        Me.txt_Pref_M1.Location = New System.Drawing.Point(3, 18)
        Me.txt_Pref_M1.Name = "txt_Pref_M1"
        Me.txt_Pref_M1.Size = New System.Drawing.Size(45, 22)
        Me.txt_Pref_M1.TabIndex = 12
        Me.txt_Pref_M1.Tag = "X"
        Me.txt_Pref_M1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(13, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 16)
        Me.Label13.TabIndex = 101
        Me.Label13.Text = "Prefix"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(60, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 16)
        Me.Label14.TabIndex = 103
        Me.Label14.Text = "Club"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(109, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(32, 16)
        Me.Label15.TabIndex = 102
        Me.Label15.Text = "Unità"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(13, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 16)
        Me.Label8.TabIndex = 98
        Me.Label8.Text = "Prefix"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(60, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 16)
        Me.Label9.TabIndex = 100
        Me.Label9.Text = "Club"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(109, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 16)
        Me.Label10.TabIndex = 99
        Me.Label10.Text = "Unità"
        '
        'txt_Ope_M2
        '
        Me.txt_Ope_M2.BackColor = System.Drawing.Color.White
        Me.txt_Ope_M2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ope_M2.ForeColor = System.Drawing.Color.Blue
        Me.txt_Ope_M2.Location = New System.Drawing.Point(188, 58)
        Me.txt_Ope_M2.Name = "txt_Ope_M2"
        Me.txt_Ope_M2.ReadOnly = True
        Me.txt_Ope_M2.Size = New System.Drawing.Size(203, 22)
        Me.txt_Ope_M2.TabIndex = 19
        Me.txt_Ope_M2.Tag = "X"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(407, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 16)
        Me.Label19.TabIndex = 109
        Me.Label19.Text = "Gen"
        '
        'btn_Mod_3o
        '
        Me.btn_Mod_3o.BackColor = System.Drawing.Color.White
        Me.btn_Mod_3o.Enabled = False
        Me.btn_Mod_3o.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mod_3o.Location = New System.Drawing.Point(494, 58)
        Me.btn_Mod_3o.Name = "btn_Mod_3o"
        Me.btn_Mod_3o.Size = New System.Drawing.Size(28, 26)
        Me.btn_Mod_3o.TabIndex = 186
        Me.btn_Mod_3o.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Mod_3o.UseVisualStyleBackColor = False
        '
        'lbl_Cou_M1_Res
        '
        Me.lbl_Cou_M1_Res.AutoSize = True
        Me.lbl_Cou_M1_Res.Location = New System.Drawing.Point(327, 270)
        Me.lbl_Cou_M1_Res.Name = "lbl_Cou_M1_Res"
        Me.lbl_Cou_M1_Res.Size = New System.Drawing.Size(13, 13)
        Me.lbl_Cou_M1_Res.TabIndex = 191
        Me.lbl_Cou_M1_Res.Text = "1"
        Me.lbl_Cou_M1_Res.Visible = False
        '
        'lbl_Cou_M2_Res
        '
        Me.lbl_Cou_M2_Res.AutoSize = True
        Me.lbl_Cou_M2_Res.Location = New System.Drawing.Point(354, 271)
        Me.lbl_Cou_M2_Res.Name = "lbl_Cou_M2_Res"
        Me.lbl_Cou_M2_Res.Size = New System.Drawing.Size(13, 13)
        Me.lbl_Cou_M2_Res.TabIndex = 190
        Me.lbl_Cou_M2_Res.Text = "2"
        Me.lbl_Cou_M2_Res.Visible = False
        '
        'lbl_Cou_M1
        '
        Me.lbl_Cou_M1.AutoSize = True
        Me.lbl_Cou_M1.Location = New System.Drawing.Point(341, 270)
        Me.lbl_Cou_M1.Name = "lbl_Cou_M1"
        Me.lbl_Cou_M1.Size = New System.Drawing.Size(13, 13)
        Me.lbl_Cou_M1.TabIndex = 187
        Me.lbl_Cou_M1.Text = "1"
        Me.lbl_Cou_M1.Visible = False
        '
        'lbl_Cou_M2
        '
        Me.lbl_Cou_M2.AutoSize = True
        Me.lbl_Cou_M2.Location = New System.Drawing.Point(371, 271)
        Me.lbl_Cou_M2.Name = "lbl_Cou_M2"
        Me.lbl_Cou_M2.Size = New System.Drawing.Size(13, 13)
        Me.lbl_Cou_M2.TabIndex = 186
        Me.lbl_Cou_M2.Text = "2"
        Me.lbl_Cou_M2.Visible = False
        '
        'lbl_Da_Ti
        '
        Me.lbl_Da_Ti.AutoSize = True
        Me.lbl_Da_Ti.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Da_Ti.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Da_Ti.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Da_Ti.Location = New System.Drawing.Point(389, 268)
        Me.lbl_Da_Ti.Name = "lbl_Da_Ti"
        Me.lbl_Da_Ti.Size = New System.Drawing.Size(25, 16)
        Me.lbl_Da_Ti.TabIndex = 185
        Me.lbl_Da_Ti.Text = "D T"
        Me.lbl_Da_Ti.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Blue
        Me.Label22.Location = New System.Drawing.Point(9, 267)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 20)
        Me.Label22.TabIndex = 182
        Me.Label22.Text = "Nome Log"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Log_Name
        '
        Me.lbl_Log_Name.BackColor = System.Drawing.Color.White
        Me.lbl_Log_Name.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Log_Name.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Log_Name.ForeColor = System.Drawing.Color.Red
        Me.lbl_Log_Name.Location = New System.Drawing.Point(68, 267)
        Me.lbl_Log_Name.Name = "lbl_Log_Name"
        Me.lbl_Log_Name.Size = New System.Drawing.Size(239, 20)
        Me.lbl_Log_Name.TabIndex = 181
        Me.lbl_Log_Name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.White
        Me.btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear.Location = New System.Drawing.Point(428, 292)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(52, 52)
        Me.btn_Clear.TabIndex = 165
        Me.btn_Clear.Text = "Clear"
        Me.btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear.UseVisualStyleBackColor = False
        '
        'lbl_Avvi
        '
        Me.lbl_Avvi.BackColor = System.Drawing.Color.White
        Me.lbl_Avvi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avvi.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avvi.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avvi.Location = New System.Drawing.Point(9, 292)
        Me.lbl_Avvi.Name = "lbl_Avvi"
        Me.lbl_Avvi.Size = New System.Drawing.Size(298, 52)
        Me.lbl_Avvi.TabIndex = 178
        Me.lbl_Avvi.Text = "Avvisi"
        Me.lbl_Avvi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_MF
        '
        Me.txt_MF.BackColor = System.Drawing.Color.White
        Me.txt_MF.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MF.ForeColor = System.Drawing.Color.Blue
        Me.txt_MF.Location = New System.Drawing.Point(422, 58)
        Me.txt_MF.Name = "txt_MF"
        Me.txt_MF.ReadOnly = True
        Me.txt_MF.Size = New System.Drawing.Size(41, 22)
        Me.txt_MF.TabIndex = 158
        Me.txt_MF.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chb_Cart
        '
        Me.chb_Cart.BackColor = System.Drawing.Color.Transparent
        Me.chb_Cart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_Cart.Location = New System.Drawing.Point(319, 151)
        Me.chb_Cart.Name = "chb_Cart"
        Me.chb_Cart.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chb_Cart.Size = New System.Drawing.Size(212, 19)
        Me.chb_Cart.TabIndex = 162
        Me.chb_Cart.Text = "F6  Log Differito o Cartaceo"
        Me.chb_Cart.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chb_Cart.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 16)
        Me.Label2.TabIndex = 174
        Me.Label2.Text = "Pv Res"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(118, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 16)
        Me.Label7.TabIndex = 173
        Me.Label7.Text = "Pv Rtx"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(368, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 16)
        Me.Label5.TabIndex = 172
        Me.Label5.Text = "Country Rtx"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(278, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 16)
        Me.Label4.TabIndex = 171
        Me.Label4.Text = "Operatore"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 16)
        Me.Label1.TabIndex = 168
        Me.Label1.Text = "Prefix"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(87, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 16)
        Me.Label12.TabIndex = 170
        Me.Label12.Text = "Club"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(134, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.TabIndex = 169
        Me.Label11.Text = "Unità"
        '
        'lbl_Titolo
        '
        Me.lbl_Titolo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titolo.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titolo.ForeColor = System.Drawing.Color.Red
        Me.lbl_Titolo.Location = New System.Drawing.Point(76, 2)
        Me.lbl_Titolo.Name = "lbl_Titolo"
        Me.lbl_Titolo.Size = New System.Drawing.Size(395, 38)
        Me.lbl_Titolo.TabIndex = 167
        Me.lbl_Titolo.Text = "Crea Nuovo Log"
        Me.lbl_Titolo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chb_Multi
        '
        Me.chb_Multi.BackColor = System.Drawing.Color.Transparent
        Me.chb_Multi.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chb_Multi.Enabled = False
        Me.chb_Multi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_Multi.Location = New System.Drawing.Point(319, 129)
        Me.chb_Multi.Name = "chb_Multi"
        Me.chb_Multi.Size = New System.Drawing.Size(212, 19)
        Me.chb_Multi.TabIndex = 161
        Me.chb_Multi.Text = "F5 Stazione Multi Operatore"
        Me.chb_Multi.UseVisualStyleBackColor = False
        '
        'txt_Reg_R
        '
        Me.txt_Reg_R.BackColor = System.Drawing.Color.White
        Me.txt_Reg_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Reg_R.ForeColor = System.Drawing.Color.Blue
        Me.txt_Reg_R.Location = New System.Drawing.Point(54, 99)
        Me.txt_Reg_R.Name = "txt_Reg_R"
        Me.txt_Reg_R.ReadOnly = True
        Me.txt_Reg_R.Size = New System.Drawing.Size(56, 22)
        Me.txt_Reg_R.TabIndex = 159
        Me.txt_Reg_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Reg_T
        '
        Me.txt_Reg_T.BackColor = System.Drawing.Color.White
        Me.txt_Reg_T.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Reg_T.ForeColor = System.Drawing.Color.Blue
        Me.txt_Reg_T.Location = New System.Drawing.Point(166, 99)
        Me.txt_Reg_T.Name = "txt_Reg_T"
        Me.txt_Reg_T.ReadOnly = True
        Me.txt_Reg_T.Size = New System.Drawing.Size(55, 22)
        Me.txt_Reg_T.TabIndex = 160
        Me.txt_Reg_T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Pv_R
        '
        Me.txt_Pv_R.BackColor = System.Drawing.Color.White
        Me.txt_Pv_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pv_R.ForeColor = System.Drawing.Color.Blue
        Me.txt_Pv_R.Location = New System.Drawing.Point(9, 99)
        Me.txt_Pv_R.Name = "txt_Pv_R"
        Me.txt_Pv_R.ReadOnly = True
        Me.txt_Pv_R.Size = New System.Drawing.Size(40, 22)
        Me.txt_Pv_R.TabIndex = 155
        Me.txt_Pv_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Pv_T
        '
        Me.txt_Pv_T.BackColor = System.Drawing.Color.White
        Me.txt_Pv_T.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pv_T.ForeColor = System.Drawing.Color.Blue
        Me.txt_Pv_T.Location = New System.Drawing.Point(116, 99)
        Me.txt_Pv_T.Name = "txt_Pv_T"
        Me.txt_Pv_T.ReadOnly = True
        Me.txt_Pv_T.Size = New System.Drawing.Size(42, 22)
        Me.txt_Pv_T.TabIndex = 156
        Me.txt_Pv_T.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Ope
        '
        Me.txt_Ope.BackColor = System.Drawing.Color.White
        Me.txt_Ope.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ope.ForeColor = System.Drawing.Color.Blue
        Me.txt_Ope.Location = New System.Drawing.Point(221, 58)
        Me.txt_Ope.Name = "txt_Ope"
        Me.txt_Ope.ReadOnly = True
        Me.txt_Ope.Size = New System.Drawing.Size(193, 22)
        Me.txt_Ope.TabIndex = 154
        '
        'txt_Uni
        '
        Me.txt_Uni.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Uni.ForeColor = System.Drawing.Color.Blue
        Me.txt_Uni.Location = New System.Drawing.Point(126, 58)
        Me.txt_Uni.Name = "txt_Uni"
        Me.txt_Uni.Size = New System.Drawing.Size(50, 21)
        Me.txt_Uni.TabIndex = 153
        Me.txt_Uni.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Find
        '
        Me.btn_Find.BackColor = System.Drawing.Color.White
        Me.btn_Find.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find.Location = New System.Drawing.Point(182, 54)
        Me.btn_Find.Name = "btn_Find"
        Me.btn_Find.Size = New System.Drawing.Size(28, 28)
        Me.btn_Find.TabIndex = 163
        Me.btn_Find.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find.UseVisualStyleBackColor = False
        '
        'btn_Esci
        '
        Me.btn_Esci.BackColor = System.Drawing.Color.White
        Me.btn_Esci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Esci.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Esci.Location = New System.Drawing.Point(485, 292)
        Me.btn_Esci.Name = "btn_Esci"
        Me.btn_Esci.Size = New System.Drawing.Size(52, 52)
        Me.btn_Esci.TabIndex = 166
        Me.btn_Esci.Text = "Esci"
        Me.btn_Esci.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Esci.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(61, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 16)
        Me.Label3.TabIndex = 175
        Me.Label3.Text = "Reg. Res"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(428, 40)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(31, 16)
        Me.Label18.TabIndex = 177
        Me.Label18.Text = "M   F"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(174, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 16)
        Me.Label6.TabIndex = 176
        Me.Label6.Text = "Reg. Rtx"
        '
        'pan_Desc
        '
        Me.pan_Desc.BackColor = System.Drawing.Color.Transparent
        Me.pan_Desc.Controls.Add(Me.lbl_Desc)
        Me.pan_Desc.Location = New System.Drawing.Point(6, 176)
        Me.pan_Desc.Name = "pan_Desc"
        Me.pan_Desc.Size = New System.Drawing.Size(529, 89)
        Me.pan_Desc.TabIndex = 180
        '
        'lbl_Desc
        '
        Me.lbl_Desc.BackColor = System.Drawing.Color.White
        Me.lbl_Desc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Desc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Desc.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Desc.Location = New System.Drawing.Point(1, 6)
        Me.lbl_Desc.Name = "lbl_Desc"
        Me.lbl_Desc.Size = New System.Drawing.Size(525, 73)
        Me.lbl_Desc.TabIndex = 92
        Me.lbl_Desc.Text = "Desc"
        Me.lbl_Desc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Crea
        '
        Me.btn_Crea.BackColor = System.Drawing.Color.White
        Me.btn_Crea.Enabled = False
        Me.btn_Crea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Crea.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Crea.Location = New System.Drawing.Point(371, 292)
        Me.btn_Crea.Name = "btn_Crea"
        Me.btn_Crea.Size = New System.Drawing.Size(52, 52)
        Me.btn_Crea.TabIndex = 164
        Me.btn_Crea.Text = "Salva"
        Me.btn_Crea.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Crea.UseVisualStyleBackColor = False
        '
        'btn_Ins_An
        '
        Me.btn_Ins_An.BackColor = System.Drawing.Color.White
        Me.btn_Ins_An.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Ins_An.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Ins_An.Location = New System.Drawing.Point(313, 292)
        Me.btn_Ins_An.Name = "btn_Ins_An"
        Me.btn_Ins_An.Size = New System.Drawing.Size(52, 52)
        Me.btn_Ins_An.TabIndex = 183
        Me.btn_Ins_An.Text = "Insert"
        Me.btn_Ins_An.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Ins_An.UseVisualStyleBackColor = False
        Me.btn_Ins_An.Visible = False
        '
        'txt_Cou_Rtx
        '
        Me.txt_Cou_Rtx.BackColor = System.Drawing.Color.White
        Me.txt_Cou_Rtx.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Cou_Rtx.ForeColor = System.Drawing.Color.Blue
        Me.txt_Cou_Rtx.Location = New System.Drawing.Point(307, 99)
        Me.txt_Cou_Rtx.Name = "txt_Cou_Rtx"
        Me.txt_Cou_Rtx.ReadOnly = True
        Me.txt_Cou_Rtx.Size = New System.Drawing.Size(168, 22)
        Me.txt_Cou_Rtx.TabIndex = 157
        '
        'btn_Modif
        '
        Me.btn_Modif.BackColor = System.Drawing.Color.White
        Me.btn_Modif.Enabled = False
        Me.btn_Modif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Modif.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Modif.Location = New System.Drawing.Point(313, 292)
        Me.btn_Modif.Name = "btn_Modif"
        Me.btn_Modif.Size = New System.Drawing.Size(52, 52)
        Me.btn_Modif.TabIndex = 184
        Me.btn_Modif.Text = "Modif."
        Me.btn_Modif.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Modif.UseVisualStyleBackColor = False
        '
        'txt_P20
        '
        Me.txt_P20.BackColor = System.Drawing.Color.White
        Me.txt_P20.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_P20.ForeColor = System.Drawing.Color.Blue
        Me.txt_P20.Location = New System.Drawing.Point(226, 99)
        Me.txt_P20.Name = "txt_P20"
        Me.txt_P20.ReadOnly = True
        Me.txt_P20.Size = New System.Drawing.Size(31, 22)
        Me.txt_P20.TabIndex = 193
        Me.txt_P20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(227, 81)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(28, 16)
        Me.Label24.TabIndex = 194
        Me.Label24.Text = "P 20"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(269, 147)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 16)
        Me.Label25.TabIndex = 195
        Me.Label25.Text = "M odif"
        Me.Label25.Visible = False
        '
        'pic_2
        '
        Me.pic_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_2.Location = New System.Drawing.Point(477, 3)
        Me.pic_2.Name = "pic_2"
        Me.pic_2.Size = New System.Drawing.Size(61, 34)
        Me.pic_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_2.TabIndex = 269
        Me.pic_2.TabStop = False
        '
        'pic_1
        '
        Me.pic_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_1.Location = New System.Drawing.Point(9, 3)
        Me.pic_1.Name = "pic_1"
        Me.pic_1.Size = New System.Drawing.Size(61, 34)
        Me.pic_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_1.TabIndex = 268
        Me.pic_1.TabStop = False
        '
        'lbl_Log_Num
        '
        Me.lbl_Log_Num.BackColor = System.Drawing.Color.White
        Me.lbl_Log_Num.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Log_Num.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Log_Num.ForeColor = System.Drawing.Color.Red
        Me.lbl_Log_Num.Location = New System.Drawing.Point(499, 55)
        Me.lbl_Log_Num.Name = "lbl_Log_Num"
        Me.lbl_Log_Num.Size = New System.Drawing.Size(38, 24)
        Me.lbl_Log_Num.TabIndex = 270
        Me.lbl_Log_Num.Text = "0"
        Me.lbl_Log_Num.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(499, 39)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(36, 16)
        Me.Label29.TabIndex = 271
        Me.Label29.Text = "N Log"
        '
        'lbl_Pre_S
        '
        Me.lbl_Pre_S.AutoSize = True
        Me.lbl_Pre_S.Location = New System.Drawing.Point(484, 271)
        Me.lbl_Pre_S.Name = "lbl_Pre_S"
        Me.lbl_Pre_S.Size = New System.Drawing.Size(13, 13)
        Me.lbl_Pre_S.TabIndex = 273
        Me.lbl_Pre_S.Text = "2"
        Me.lbl_Pre_S.Visible = False
        '
        'lbl_Pre
        '
        Me.lbl_Pre.AutoSize = True
        Me.lbl_Pre.Location = New System.Drawing.Point(503, 271)
        Me.lbl_Pre.Name = "lbl_Pre"
        Me.lbl_Pre.Size = New System.Drawing.Size(13, 13)
        Me.lbl_Pre.TabIndex = 272
        Me.lbl_Pre.Text = "2"
        Me.lbl_Pre.Visible = False
        '
        'lbl_Anno
        '
        Me.lbl_Anno.AutoSize = True
        Me.lbl_Anno.Location = New System.Drawing.Point(522, 271)
        Me.lbl_Anno.Name = "lbl_Anno"
        Me.lbl_Anno.Size = New System.Drawing.Size(13, 13)
        Me.lbl_Anno.TabIndex = 274
        Me.lbl_Anno.Text = "0"
        Me.lbl_Anno.Visible = False
        '
        'lbl_Year
        '
        Me.lbl_Year.BackColor = System.Drawing.Color.White
        Me.lbl_Year.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Year.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Year.ForeColor = System.Drawing.Color.Red
        Me.lbl_Year.Location = New System.Drawing.Point(487, 97)
        Me.lbl_Year.Name = "lbl_Year"
        Me.lbl_Year.Size = New System.Drawing.Size(49, 22)
        Me.lbl_Year.TabIndex = 275
        Me.lbl_Year.Text = "0"
        Me.lbl_Year.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(494, 80)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(33, 16)
        Me.Label30.TabIndex = 276
        Me.Label30.Text = "Anno"
        '
        'btn_Agg_Au
        '
        Me.btn_Agg_Au.BackColor = System.Drawing.Color.White
        Me.btn_Agg_Au.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Agg_Au.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Agg_Au.Location = New System.Drawing.Point(371, 292)
        Me.btn_Agg_Au.Name = "btn_Agg_Au"
        Me.btn_Agg_Au.Size = New System.Drawing.Size(52, 52)
        Me.btn_Agg_Au.TabIndex = 613
        Me.btn_Agg_Au.Text = "Aggior"
        Me.btn_Agg_Au.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Agg_Au.UseVisualStyleBackColor = False
        Me.btn_Agg_Au.Visible = False
        '
        'tim_Avv
        '
        Me.tim_Avv.Interval = 1500
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(264, 81)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 16)
        Me.Label28.TabIndex = 616
        Me.Label28.Text = "Pref Tx"
        '
        'lbl_Prtx
        '
        Me.lbl_Prtx.BackColor = System.Drawing.Color.White
        Me.lbl_Prtx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Prtx.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prtx.ForeColor = System.Drawing.Color.Red
        Me.lbl_Prtx.Location = New System.Drawing.Point(266, 97)
        Me.lbl_Prtx.Name = "lbl_Prtx"
        Me.lbl_Prtx.Size = New System.Drawing.Size(34, 24)
        Me.lbl_Prtx.TabIndex = 617
        Me.lbl_Prtx.Text = "0"
        Me.lbl_Prtx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tim_Find
        '
        Me.tim_Find.Interval = 500
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label31.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(109, 124)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(37, 16)
        Me.Label31.TabIndex = 625
        Me.Label31.Text = "E-mail"
        '
        'txt_Ema
        '
        Me.txt_Ema.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ema.ForeColor = System.Drawing.Color.Blue
        Me.txt_Ema.Location = New System.Drawing.Point(9, 141)
        Me.txt_Ema.Name = "txt_Ema"
        Me.txt_Ema.Size = New System.Drawing.Size(244, 22)
        Me.txt_Ema.TabIndex = 622
        Me.txt_Ema.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Club
        '
        Me.Txt_Club.BackColor = System.Drawing.Color.White
        Me.Txt_Club.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Club.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Club.Location = New System.Drawing.Point(82, 58)
        Me.Txt_Club.Name = "Txt_Club"
        Me.Txt_Club.Size = New System.Drawing.Size(41, 22)
        Me.Txt_Club.TabIndex = 626
        Me.Txt_Club.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txt_Pref
        '
        Me.Txt_Pref.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Pref.ForeColor = System.Drawing.Color.Blue
        Me.Txt_Pref.Location = New System.Drawing.Point(9, 58)
        Me.Txt_Pref.Name = "Txt_Pref"
        Me.Txt_Pref.Size = New System.Drawing.Size(67, 21)
        Me.Txt_Pref.TabIndex = 0
        Me.Txt_Pref.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frm_Crea_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 348)
        Me.Controls.Add(Me.Txt_Pref)
        Me.Controls.Add(Me.Txt_Club)
        Me.Controls.Add(Me.pan_Multi)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txt_Ema)
        Me.Controls.Add(Me.lbl_Prtx)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.chb_Cart)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.lbl_Year)
        Me.Controls.Add(Me.lbl_Anno)
        Me.Controls.Add(Me.lbl_Pre_S)
        Me.Controls.Add(Me.lbl_Pre)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.lbl_Log_Num)
        Me.Controls.Add(Me.pic_2)
        Me.Controls.Add(Me.pic_1)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.txt_P20)
        Me.Controls.Add(Me.lbl_Cou_Res)
        Me.Controls.Add(Me.lbl_Cou_M1_Res)
        Me.Controls.Add(Me.lbl_Cou_M2_Res)
        Me.Controls.Add(Me.lbl_Cou_M1)
        Me.Controls.Add(Me.lbl_Cou_M2)
        Me.Controls.Add(Me.lbl_Da_Ti)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.lbl_Log_Name)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.lbl_Avvi)
        Me.Controls.Add(Me.txt_MF)
        Me.Controls.Add(Me.pan_Desc)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lbl_Titolo)
        Me.Controls.Add(Me.chb_Multi)
        Me.Controls.Add(Me.txt_Reg_R)
        Me.Controls.Add(Me.txt_Reg_T)
        Me.Controls.Add(Me.txt_Pv_R)
        Me.Controls.Add(Me.txt_Pv_T)
        Me.Controls.Add(Me.txt_Ope)
        Me.Controls.Add(Me.txt_Uni)
        Me.Controls.Add(Me.btn_Find)
        Me.Controls.Add(Me.btn_Esci)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_Cou_Rtx)
        Me.Controls.Add(Me.btn_Ins_An)
        Me.Controls.Add(Me.btn_Modif)
        Me.Controls.Add(Me.btn_Crea)
        Me.Controls.Add(Me.btn_Agg_Au)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_Crea_Log"
        Me.Text = "Crea Nuovo Log"
        Me.pan_Multi.ResumeLayout(False)
        Me.pan_Multi.PerformLayout()
        Me.pan_Desc.ResumeLayout(False)
        CType(Me.pic_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
