Partial Class Frm_Log_Ita_Sit
    Inherits System.Windows.Forms.Form

    '''<summary>
    '''Metodo necessario per il supporto della finestra di progettazione. Non modificare
    '''il contenuto del metodo con l'editor del codice.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Log_Ita_Sit))
        Me.tsm_Inf = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Uti = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlloVolumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Guida = New System.Windows.Forms.ToolStripMenuItem()
        Me.pan_Time = New System.Windows.Forms.Panel()
        Me.btn_Ch = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_Time = New System.Windows.Forms.ComboBox()
        Me.cms_Lo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmb_Ora = New System.Windows.Forms.ComboBox()
        Me.cmb_Date = New System.Windows.Forms.ComboBox()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_Cont = New System.Windows.Forms.Label()
        Me.lbl_Zon = New System.Windows.Forms.Label()
        Me.lbl_Tim = New System.Windows.Forms.Label()
        Me.txt_Club = New System.Windows.Forms.TextBox()
        Me.txt_Prefix = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_Coun_L = New System.Windows.Forms.Label()
        Me.lbl_Reg_Tx = New System.Windows.Forms.Label()
        Me.lbl_Prov_Tx = New System.Windows.Forms.Label()
        Me.btn_Rst = New System.Windows.Forms.Button()
        Me.btn_Mode = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbl_Data = New System.Windows.Forms.Label()
        Me.lbl_Gen = New System.Windows.Forms.Label()
        Me.lbl_Avvi = New System.Windows.Forms.Label()
        Me.tsm_Option = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_Band = New System.Windows.Forms.Label()
        Me.lbl_mlog = New System.Windows.Forms.Label()
        Me.lbl_K_Log = New System.Windows.Forms.Label()
        Me.lbl_Op = New System.Windows.Forms.Label()
        Me.lbl_Fin = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btn_Cambia_Data = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmb_S = New System.Windows.Forms.ComboBox()
        Me.cmb_R = New System.Windows.Forms.ComboBox()
        Me.lbl_Title = New System.Windows.Forms.Label()
        Me.lbl_Call_M = New System.Windows.Forms.Label()
        Me.lbl_Rs = New System.Windows.Forms.Label()
        Me.cmb_Mode = New System.Windows.Forms.ComboBox()
        Me.lbl_Prg = New System.Windows.Forms.Label()
        Me.lbl_Mode = New System.Windows.Forms.Label()
        Me.btn_Clear = New System.Windows.Forms.Button()
        Me.btn_Agg = New System.Windows.Forms.Button()
        Me.lbl_Prog_Mod = New System.Windows.Forms.Label()
        Me.lbl_Prog_I = New System.Windows.Forms.Label()
        Me.btn_Inserim = New System.Windows.Forms.Button()
        Me.btn_Sav = New System.Windows.Forms.Button()
        Me.btn_Mod = New System.Windows.Forms.Button()
        Me.btn_Del = New System.Windows.Forms.Button()
        Me.tsm_Impost = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlloVolumeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Gest_Abb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Score = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_New_P20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Bon_p20_P = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sts_Log = New System.Windows.Forms.StatusStrip()
        Me.tst_New_Pv = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_New_Pv_P = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_New_Country = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_New_Cou_P = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Bonus_P20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Internet = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Ok = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sts_Time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_Unit = New System.Windows.Forms.TextBox()
        Me.tsm_Log1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_Log = New System.Windows.Forms.Label()
        Me.txt_Prog_R = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_Co_Des = New System.Windows.Forms.Label()
        Me.lbl_Reg_Col = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbl_Pv_Col = New System.Windows.Forms.Label()
        Me.pcb_Vol = New System.Windows.Forms.PictureBox()
        Me.lbl_Oper_L = New System.Windows.Forms.Label()
        Me.tsm_Esci = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_log3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Log2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Log = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btn_Find = New System.Windows.Forms.Button()
        Me.btn_Uscit = New System.Windows.Forms.Button()
        Me.pic_Static = New System.Windows.Forms.PictureBox()
        Me.pic_Coll = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.dgv_Log = New System.Windows.Forms.DataGridView()
        Me.btn_Point = New System.Windows.Forms.Button()
        Me.btn_Coun = New System.Windows.Forms.Button()
        Me.btn_P20_N = New System.Windows.Forms.Button()
        Me.btn_Prov_N = New System.Windows.Forms.Button()
        Me.pan_Point = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lbl_P02 = New System.Windows.Forms.Label()
        Me.lbl_P01 = New System.Windows.Forms.Label()
        Me.lbl_P05 = New System.Windows.Forms.Label()
        Me.lbl_p04 = New System.Windows.Forms.Label()
        Me.lbl_P03 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.lbl_Qn2 = New System.Windows.Forms.Label()
        Me.lbl_Qn1 = New System.Windows.Forms.Label()
        Me.lbl_Qn5 = New System.Windows.Forms.Label()
        Me.lbl_Qn4 = New System.Windows.Forms.Label()
        Me.lbl_An = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lbl_Qn3 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lbl_Y3 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lbl_Y5 = New System.Windows.Forms.Label()
        Me.lbl_Y2 = New System.Windows.Forms.Label()
        Me.lbl_Sc_Ita = New System.Windows.Forms.Label()
        Me.lbl_Tn4 = New System.Windows.Forms.Label()
        Me.lbl_Tn3 = New System.Windows.Forms.Label()
        Me.lbl_Tn5 = New System.Windows.Forms.Label()
        Me.lbl_Tn1 = New System.Windows.Forms.Label()
        Me.lbl_Tn2 = New System.Windows.Forms.Label()
        Me.lbl_Tit_Con = New System.Windows.Forms.Label()
        Me.pan_Prov = New System.Windows.Forms.Panel()
        Me.Lbl_P_Name = New System.Windows.Forms.Label()
        Me.Lbl_Prov = New System.Windows.Forms.Label()
        Me.dgv_Pvc = New System.Windows.Forms.DataGridView()
        Me.dgv_Pv = New System.Windows.Forms.DataGridView()
        Me.dgv_Pvq = New System.Windows.Forms.DataGridView()
        Me.pan_20 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbl_nu_20 = New System.Windows.Forms.Label()
        Me.lbl_N_col = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.dgv_P20_C = New System.Windows.Forms.DataGridView()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.dgv_P20 = New System.Windows.Forms.DataGridView()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Lbl_Scc = New System.Windows.Forms.Label()
        Me.Pan_Country = New System.Windows.Forms.Panel()
        Me.dgv_Cou = New System.Windows.Forms.DataGridView()
        Me.Dgv_Log_1 = New System.Windows.Forms.DataGridView()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tim_Vis = New System.Windows.Forms.Timer(Me.components)
        Me.pan_Time.SuspendLayout()
        Me.sts_Log.SuspendLayout()
        CType(Me.pcb_Vol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Static, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Coll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.dgv_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan_Point.SuspendLayout()
        Me.pan_Prov.SuspendLayout()
        CType(Me.dgv_Pvc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Pv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Pvq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pan_20.SuspendLayout()
        CType(Me.dgv_P20_C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_P20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Pan_Country.SuspendLayout()
        CType(Me.dgv_Cou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dgv_Log_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsm_Inf
        '
        Me.tsm_Inf.Name = "tsm_Inf"
        Me.tsm_Inf.Size = New System.Drawing.Size(105, 22)
        Me.tsm_Inf.Text = "Info"
        '
        'tsm_Uti
        '
        Me.tsm_Uti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupToolStripMenuItem, Me.ControlloVolumeToolStripMenuItem})
        Me.tsm_Uti.Name = "tsm_Uti"
        Me.tsm_Uti.Size = New System.Drawing.Size(50, 20)
        Me.tsm_Uti.Text = "Utilità"
        '
        'BackupToolStripMenuItem
        '
        Me.BackupToolStripMenuItem.Name = "BackupToolStripMenuItem"
        Me.BackupToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.BackupToolStripMenuItem.Text = "Backup"
        '
        'ControlloVolumeToolStripMenuItem
        '
        Me.ControlloVolumeToolStripMenuItem.Name = "ControlloVolumeToolStripMenuItem"
        Me.ControlloVolumeToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ControlloVolumeToolStripMenuItem.Text = "Controllo Volume"
        '
        'tsm_Guida
        '
        Me.tsm_Guida.Name = "tsm_Guida"
        Me.tsm_Guida.Size = New System.Drawing.Size(105, 22)
        Me.tsm_Guida.Text = "Guida"
        '
        'pan_Time
        '
        Me.pan_Time.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.pan_Time.Controls.Add(Me.btn_Ch)
        Me.pan_Time.Controls.Add(Me.Label8)
        Me.pan_Time.Controls.Add(Me.Label7)
        Me.pan_Time.Controls.Add(Me.Label2)
        Me.pan_Time.Controls.Add(Me.cmb_Time)
        Me.pan_Time.Controls.Add(Me.cmb_Ora)
        Me.pan_Time.Controls.Add(Me.cmb_Date)
        Me.pan_Time.Location = New System.Drawing.Point(493, 262)
        Me.pan_Time.Name = "pan_Time"
        Me.pan_Time.Size = New System.Drawing.Size(130, 119)
        Me.pan_Time.TabIndex = 705
        Me.pan_Time.Visible = False
        '
        'btn_Ch
        '
        Me.btn_Ch.Location = New System.Drawing.Point(16, 85)
        Me.btn_Ch.Name = "btn_Ch"
        Me.btn_Ch.Size = New System.Drawing.Size(103, 19)
        Me.btn_Ch.TabIndex = 11
        Me.btn_Ch.Text = "Close"
        Me.btn_Ch.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(77, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 51
        Me.Label8.Text = "mm"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 45)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(42, 13)
        Me.Label7.TabIndex = 50
        Me.Label7.Text = "HH"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(35, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 14)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb_Time
        '
        Me.cmb_Time.ContextMenuStrip = Me.cms_Lo
        Me.cmb_Time.FormattingEnabled = True
        Me.cmb_Time.IntegralHeight = False
        Me.cmb_Time.Location = New System.Drawing.Point(75, 61)
        Me.cmb_Time.MaxDropDownItems = 10
        Me.cmb_Time.Name = "cmb_Time"
        Me.cmb_Time.Size = New System.Drawing.Size(44, 21)
        Me.cmb_Time.TabIndex = 10
        '
        'cms_Lo
        '
        Me.cms_Lo.Name = "cms_Lo"
        Me.cms_Lo.Size = New System.Drawing.Size(61, 4)
        '
        'cmb_Ora
        '
        Me.cmb_Ora.ContextMenuStrip = Me.cms_Lo
        Me.cmb_Ora.FormattingEnabled = True
        Me.cmb_Ora.IntegralHeight = False
        Me.cmb_Ora.Location = New System.Drawing.Point(16, 61)
        Me.cmb_Ora.MaxDropDownItems = 10
        Me.cmb_Ora.Name = "cmb_Ora"
        Me.cmb_Ora.Size = New System.Drawing.Size(44, 21)
        Me.cmb_Ora.TabIndex = 9
        '
        'cmb_Date
        '
        Me.cmb_Date.ContextMenuStrip = Me.cms_Lo
        Me.cmb_Date.FormattingEnabled = True
        Me.cmb_Date.Location = New System.Drawing.Point(16, 23)
        Me.cmb_Date.Name = "cmb_Date"
        Me.cmb_Date.Size = New System.Drawing.Size(103, 21)
        Me.cmb_Date.TabIndex = 8
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Guida, Me.tsm_Inf})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'lbl_Cont
        '
        Me.lbl_Cont.BackColor = System.Drawing.Color.White
        Me.lbl_Cont.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Cont.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cont.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Cont.Location = New System.Drawing.Point(256, 381)
        Me.lbl_Cont.Name = "lbl_Cont"
        Me.lbl_Cont.Size = New System.Drawing.Size(10, 21)
        Me.lbl_Cont.TabIndex = 729
        Me.lbl_Cont.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Cont.Visible = False
        '
        'lbl_Zon
        '
        Me.lbl_Zon.BackColor = System.Drawing.Color.White
        Me.lbl_Zon.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Zon.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Zon.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Zon.Location = New System.Drawing.Point(243, 381)
        Me.lbl_Zon.Name = "lbl_Zon"
        Me.lbl_Zon.Size = New System.Drawing.Size(10, 21)
        Me.lbl_Zon.TabIndex = 728
        Me.lbl_Zon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Zon.Visible = False
        '
        'lbl_Tim
        '
        Me.lbl_Tim.BackColor = System.Drawing.Color.White
        Me.lbl_Tim.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Tim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tim.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tim.Location = New System.Drawing.Point(450, 328)
        Me.lbl_Tim.Name = "lbl_Tim"
        Me.lbl_Tim.Size = New System.Drawing.Size(112, 21)
        Me.lbl_Tim.TabIndex = 727
        Me.lbl_Tim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Tim.Visible = False
        '
        'txt_Club
        '
        Me.txt_Club.ContextMenuStrip = Me.cms_Lo
        Me.txt_Club.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Club.ForeColor = System.Drawing.Color.Blue
        Me.txt_Club.Location = New System.Drawing.Point(80, 384)
        Me.txt_Club.Name = "txt_Club"
        Me.txt_Club.Size = New System.Drawing.Size(48, 22)
        Me.txt_Club.TabIndex = 672
        Me.txt_Club.Text = "AT"
        Me.txt_Club.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Prefix
        '
        Me.txt_Prefix.ContextMenuStrip = Me.cms_Lo
        Me.txt_Prefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Prefix.ForeColor = System.Drawing.Color.Blue
        Me.txt_Prefix.Location = New System.Drawing.Point(10, 384)
        Me.txt_Prefix.Name = "txt_Prefix"
        Me.txt_Prefix.Size = New System.Drawing.Size(64, 22)
        Me.txt_Prefix.TabIndex = 671
        Me.txt_Prefix.Text = "1"
        Me.txt_Prefix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 367)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 696
        Me.Label4.Text = "Prefix"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(171, 315)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 16)
        Me.Label6.TabIndex = 687
        Me.Label6.Text = "Country" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Coun_L
        '
        Me.lbl_Coun_L.BackColor = System.Drawing.Color.White
        Me.lbl_Coun_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Coun_L.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Coun_L.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Coun_L.Location = New System.Drawing.Point(117, 333)
        Me.lbl_Coun_L.Name = "lbl_Coun_L"
        Me.lbl_Coun_L.Size = New System.Drawing.Size(159, 21)
        Me.lbl_Coun_L.TabIndex = 701
        Me.lbl_Coun_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Reg_Tx
        '
        Me.lbl_Reg_Tx.BackColor = System.Drawing.Color.White
        Me.lbl_Reg_Tx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Reg_Tx.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg_Tx.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Reg_Tx.Location = New System.Drawing.Point(320, 319)
        Me.lbl_Reg_Tx.Name = "lbl_Reg_Tx"
        Me.lbl_Reg_Tx.Size = New System.Drawing.Size(10, 21)
        Me.lbl_Reg_Tx.TabIndex = 716
        Me.lbl_Reg_Tx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Reg_Tx.Visible = False
        '
        'lbl_Prov_Tx
        '
        Me.lbl_Prov_Tx.BackColor = System.Drawing.Color.White
        Me.lbl_Prov_Tx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Prov_Tx.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prov_Tx.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Prov_Tx.Location = New System.Drawing.Point(304, 319)
        Me.lbl_Prov_Tx.Name = "lbl_Prov_Tx"
        Me.lbl_Prov_Tx.Size = New System.Drawing.Size(10, 21)
        Me.lbl_Prov_Tx.TabIndex = 715
        Me.lbl_Prov_Tx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Prov_Tx.Visible = False
        '
        'btn_Rst
        '
        Me.btn_Rst.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Rst.Location = New System.Drawing.Point(320, 264)
        Me.btn_Rst.Name = "btn_Rst"
        Me.btn_Rst.Size = New System.Drawing.Size(50, 22)
        Me.btn_Rst.TabIndex = 676
        Me.btn_Rst.Text = "Rst"
        Me.btn_Rst.UseVisualStyleBackColor = True
        '
        'btn_Mode
        '
        Me.btn_Mode.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mode.Location = New System.Drawing.Point(390, 264)
        Me.btn_Mode.Name = "btn_Mode"
        Me.btn_Mode.Size = New System.Drawing.Size(50, 22)
        Me.btn_Mode.TabIndex = 677
        Me.btn_Mode.Text = "Mode"
        Me.btn_Mode.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(452, 269)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.TabIndex = 711
        Me.Label12.Text = "Band"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Data
        '
        Me.lbl_Data.BackColor = System.Drawing.Color.White
        Me.lbl_Data.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Data.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Data.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Data.Location = New System.Drawing.Point(493, 288)
        Me.lbl_Data.Name = "lbl_Data"
        Me.lbl_Data.Size = New System.Drawing.Size(129, 21)
        Me.lbl_Data.TabIndex = 709
        Me.lbl_Data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Gen
        '
        Me.lbl_Gen.BackColor = System.Drawing.Color.White
        Me.lbl_Gen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Gen.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Gen.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Gen.Location = New System.Drawing.Point(276, 287)
        Me.lbl_Gen.Name = "lbl_Gen"
        Me.lbl_Gen.Size = New System.Drawing.Size(19, 21)
        Me.lbl_Gen.TabIndex = 706
        Me.lbl_Gen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Avvi
        '
        Me.lbl_Avvi.BackColor = System.Drawing.Color.White
        Me.lbl_Avvi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avvi.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avvi.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avvi.Location = New System.Drawing.Point(9, 192)
        Me.lbl_Avvi.Name = "lbl_Avvi"
        Me.lbl_Avvi.Size = New System.Drawing.Size(613, 69)
        Me.lbl_Avvi.TabIndex = 688
        Me.lbl_Avvi.Text = "Avvisi"
        Me.lbl_Avvi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Avvi.Visible = False
        '
        'tsm_Option
        '
        Me.tsm_Option.Name = "tsm_Option"
        Me.tsm_Option.Size = New System.Drawing.Size(168, 22)
        Me.tsm_Option.Text = "Opzioni"
        '
        'lbl_Band
        '
        Me.lbl_Band.BackColor = System.Drawing.Color.White
        Me.lbl_Band.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Band.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Band.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Band.Location = New System.Drawing.Point(450, 287)
        Me.lbl_Band.Name = "lbl_Band"
        Me.lbl_Band.Size = New System.Drawing.Size(35, 21)
        Me.lbl_Band.TabIndex = 710
        Me.lbl_Band.Text = "11"
        Me.lbl_Band.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_mlog
        '
        Me.lbl_mlog.AutoSize = True
        Me.lbl_mlog.BackColor = System.Drawing.Color.Transparent
        Me.lbl_mlog.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mlog.Location = New System.Drawing.Point(282, 353)
        Me.lbl_mlog.Name = "lbl_mlog"
        Me.lbl_mlog.Size = New System.Drawing.Size(46, 16)
        Me.lbl_mlog.TabIndex = 721
        Me.lbl_mlog.Text = "Key Log"
        Me.lbl_mlog.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_mlog.Visible = False
        '
        'lbl_K_Log
        '
        Me.lbl_K_Log.BackColor = System.Drawing.Color.Yellow
        Me.lbl_K_Log.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_K_Log.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_K_Log.ForeColor = System.Drawing.Color.Red
        Me.lbl_K_Log.Location = New System.Drawing.Point(285, 370)
        Me.lbl_K_Log.Name = "lbl_K_Log"
        Me.lbl_K_Log.Size = New System.Drawing.Size(35, 34)
        Me.lbl_K_Log.TabIndex = 720
        Me.lbl_K_Log.Text = "F10"
        Me.lbl_K_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_K_Log.Visible = False
        '
        'lbl_Op
        '
        Me.lbl_Op.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Op.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Op.Location = New System.Drawing.Point(121, 270)
        Me.lbl_Op.Name = "lbl_Op"
        Me.lbl_Op.Size = New System.Drawing.Size(154, 15)
        Me.lbl_Op.TabIndex = 703
        Me.lbl_Op.Text = "Operatore"
        Me.lbl_Op.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Fin
        '
        Me.lbl_Fin.AutoSize = True
        Me.lbl_Fin.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Fin.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Fin.Location = New System.Drawing.Point(198, 357)
        Me.lbl_Fin.Name = "lbl_Fin"
        Me.lbl_Fin.Size = New System.Drawing.Size(34, 16)
        Me.lbl_Fin.TabIndex = 719
        Me.lbl_Fin.Text = "Cerca"
        Me.lbl_Fin.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(269, 269)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 16)
        Me.Label9.TabIndex = 708
        Me.Label9.Text = "Gen."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Cambia_Data
        '
        Me.btn_Cambia_Data.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Cambia_Data.ForeColor = System.Drawing.Color.Blue
        Me.btn_Cambia_Data.Location = New System.Drawing.Point(504, 265)
        Me.btn_Cambia_Data.Name = "btn_Cambia_Data"
        Me.btn_Cambia_Data.Size = New System.Drawing.Size(103, 22)
        Me.btn_Cambia_Data.TabIndex = 678
        Me.btn_Cambia_Data.Text = "Cambia data"
        Me.btn_Cambia_Data.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(483, 272)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 13)
        Me.Label1.TabIndex = 707
        Me.Label1.Text = "Date  Time Utc"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb_S
        '
        Me.cmb_S.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_S.ForeColor = System.Drawing.Color.Red
        Me.cmb_S.FormattingEnabled = True
        Me.cmb_S.IntegralHeight = False
        Me.cmb_S.Location = New System.Drawing.Point(335, 287)
        Me.cmb_S.MaxDropDownItems = 10
        Me.cmb_S.Name = "cmb_S"
        Me.cmb_S.Size = New System.Drawing.Size(50, 24)
        Me.cmb_S.TabIndex = 680
        Me.cmb_S.Text = "9+40"
        Me.cmb_S.Visible = False
        '
        'cmb_R
        '
        Me.cmb_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_R.ForeColor = System.Drawing.Color.Red
        Me.cmb_R.FormattingEnabled = True
        Me.cmb_R.Location = New System.Drawing.Point(304, 287)
        Me.cmb_R.Name = "cmb_R"
        Me.cmb_R.Size = New System.Drawing.Size(31, 24)
        Me.cmb_R.TabIndex = 679
        Me.cmb_R.Visible = False
        '
        'lbl_Title
        '
        Me.lbl_Title.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Title.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Title.ForeColor = System.Drawing.Color.Red
        Me.lbl_Title.Location = New System.Drawing.Point(98, 24)
        Me.lbl_Title.Name = "lbl_Title"
        Me.lbl_Title.Size = New System.Drawing.Size(428, 35)
        Me.lbl_Title.TabIndex = 691
        Me.lbl_Title.Text = "Titolo"
        Me.lbl_Title.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Call_M
        '
        Me.lbl_Call_M.BackColor = System.Drawing.Color.White
        Me.lbl_Call_M.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Call_M.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Call_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Call_M.Location = New System.Drawing.Point(10, 384)
        Me.lbl_Call_M.Name = "lbl_Call_M"
        Me.lbl_Call_M.Size = New System.Drawing.Size(176, 21)
        Me.lbl_Call_M.TabIndex = 718
        Me.lbl_Call_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Call_M.Visible = False
        '
        'lbl_Rs
        '
        Me.lbl_Rs.BackColor = System.Drawing.Color.White
        Me.lbl_Rs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rs.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Rs.Location = New System.Drawing.Point(307, 288)
        Me.lbl_Rs.Name = "lbl_Rs"
        Me.lbl_Rs.Size = New System.Drawing.Size(71, 21)
        Me.lbl_Rs.TabIndex = 714
        Me.lbl_Rs.Text = "59"
        Me.lbl_Rs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb_Mode
        '
        Me.cmb_Mode.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Mode.ForeColor = System.Drawing.Color.Red
        Me.cmb_Mode.FormattingEnabled = True
        Me.cmb_Mode.Location = New System.Drawing.Point(389, 287)
        Me.cmb_Mode.Name = "cmb_Mode"
        Me.cmb_Mode.Size = New System.Drawing.Size(51, 24)
        Me.cmb_Mode.TabIndex = 681
        Me.cmb_Mode.Visible = False
        '
        'lbl_Prg
        '
        Me.lbl_Prg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Prg.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prg.Location = New System.Drawing.Point(6, 261)
        Me.lbl_Prg.Name = "lbl_Prg"
        Me.lbl_Prg.Size = New System.Drawing.Size(120, 13)
        Me.lbl_Prg.TabIndex = 704
        Me.lbl_Prg.Text = "Progressivi"
        Me.lbl_Prg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Mode
        '
        Me.lbl_Mode.BackColor = System.Drawing.Color.White
        Me.lbl_Mode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Mode.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mode.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Mode.Location = New System.Drawing.Point(390, 289)
        Me.lbl_Mode.Name = "lbl_Mode"
        Me.lbl_Mode.Size = New System.Drawing.Size(50, 21)
        Me.lbl_Mode.TabIndex = 713
        Me.lbl_Mode.Text = "Ssb"
        Me.lbl_Mode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.White
        Me.btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear.Location = New System.Drawing.Point(398, 355)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(52, 52)
        Me.btn_Clear.TabIndex = 684
        Me.btn_Clear.Text = "Clear"
        Me.btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear.UseVisualStyleBackColor = False
        '
        'btn_Agg
        '
        Me.btn_Agg.BackColor = System.Drawing.Color.White
        Me.btn_Agg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Agg.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Agg.Location = New System.Drawing.Point(338, 355)
        Me.btn_Agg.Name = "btn_Agg"
        Me.btn_Agg.Size = New System.Drawing.Size(52, 52)
        Me.btn_Agg.TabIndex = 699
        Me.btn_Agg.Text = "Ag. F4"
        Me.btn_Agg.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Agg.UseVisualStyleBackColor = False
        Me.btn_Agg.Visible = False
        '
        'lbl_Prog_Mod
        '
        Me.lbl_Prog_Mod.BackColor = System.Drawing.Color.White
        Me.lbl_Prog_Mod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Prog_Mod.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prog_Mod.ForeColor = System.Drawing.Color.Red
        Me.lbl_Prog_Mod.Location = New System.Drawing.Point(6, 279)
        Me.lbl_Prog_Mod.Name = "lbl_Prog_Mod"
        Me.lbl_Prog_Mod.Size = New System.Drawing.Size(58, 35)
        Me.lbl_Prog_Mod.TabIndex = 717
        Me.lbl_Prog_Mod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Prog_Mod.Visible = False
        '
        'lbl_Prog_I
        '
        Me.lbl_Prog_I.BackColor = System.Drawing.Color.White
        Me.lbl_Prog_I.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Prog_I.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prog_I.ForeColor = System.Drawing.Color.Red
        Me.lbl_Prog_I.Location = New System.Drawing.Point(6, 279)
        Me.lbl_Prog_I.Name = "lbl_Prog_I"
        Me.lbl_Prog_I.Size = New System.Drawing.Size(58, 35)
        Me.lbl_Prog_I.TabIndex = 712
        Me.lbl_Prog_I.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Inserim
        '
        Me.btn_Inserim.BackColor = System.Drawing.Color.White
        Me.btn_Inserim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Inserim.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Inserim.Location = New System.Drawing.Point(514, 355)
        Me.btn_Inserim.Name = "btn_Inserim"
        Me.btn_Inserim.Size = New System.Drawing.Size(52, 52)
        Me.btn_Inserim.TabIndex = 686
        Me.btn_Inserim.Text = "An. F3"
        Me.btn_Inserim.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Inserim.UseVisualStyleBackColor = False
        Me.btn_Inserim.Visible = False
        '
        'btn_Sav
        '
        Me.btn_Sav.BackColor = System.Drawing.Color.White
        Me.btn_Sav.Enabled = False
        Me.btn_Sav.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sav.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sav.Location = New System.Drawing.Point(338, 355)
        Me.btn_Sav.Name = "btn_Sav"
        Me.btn_Sav.Size = New System.Drawing.Size(52, 52)
        Me.btn_Sav.TabIndex = 682
        Me.btn_Sav.Text = "Save"
        Me.btn_Sav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav.UseVisualStyleBackColor = False
        '
        'btn_Mod
        '
        Me.btn_Mod.BackColor = System.Drawing.Color.White
        Me.btn_Mod.Enabled = False
        Me.btn_Mod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mod.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Mod.Location = New System.Drawing.Point(455, 355)
        Me.btn_Mod.Name = "btn_Mod"
        Me.btn_Mod.Size = New System.Drawing.Size(52, 52)
        Me.btn_Mod.TabIndex = 685
        Me.btn_Mod.Text = "Modif."
        Me.btn_Mod.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Mod.UseVisualStyleBackColor = False
        '
        'btn_Del
        '
        Me.btn_Del.BackColor = System.Drawing.Color.White
        Me.btn_Del.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Del.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Del.Location = New System.Drawing.Point(514, 355)
        Me.btn_Del.Name = "btn_Del"
        Me.btn_Del.Size = New System.Drawing.Size(52, 52)
        Me.btn_Del.TabIndex = 702
        Me.btn_Del.Text = "Delete"
        Me.btn_Del.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Del.UseVisualStyleBackColor = False
        Me.btn_Del.Visible = False
        '
        'tsm_Impost
        '
        Me.tsm_Impost.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Option, Me.ControlloVolumeToolStripMenuItem1})
        Me.tsm_Impost.Name = "tsm_Impost"
        Me.tsm_Impost.Size = New System.Drawing.Size(87, 20)
        Me.tsm_Impost.Text = "Impostazioni"
        '
        'ControlloVolumeToolStripMenuItem1
        '
        Me.ControlloVolumeToolStripMenuItem1.Name = "ControlloVolumeToolStripMenuItem1"
        Me.ControlloVolumeToolStripMenuItem1.Size = New System.Drawing.Size(168, 22)
        Me.ControlloVolumeToolStripMenuItem1.Text = "Controllo Volume"
        '
        'tsm_Gest_Abb
        '
        Me.tsm_Gest_Abb.Name = "tsm_Gest_Abb"
        Me.tsm_Gest_Abb.Size = New System.Drawing.Size(192, 22)
        Me.tsm_Gest_Abb.Text = "Gestione Abbinamenti"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel3.Text = "Primo 20"
        '
        'tst_Score
        '
        Me.tst_Score.AutoSize = False
        Me.tst_Score.BackColor = System.Drawing.Color.Transparent
        Me.tst_Score.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tst_Score.ForeColor = System.Drawing.Color.Red
        Me.tst_Score.Name = "tst_Score"
        Me.tst_Score.Size = New System.Drawing.Size(45, 17)
        Me.tst_Score.Text = "0"
        '
        'tst_New_P20
        '
        Me.tst_New_P20.AutoSize = False
        Me.tst_New_P20.BackColor = System.Drawing.Color.DimGray
        Me.tst_New_P20.Name = "tst_New_P20"
        Me.tst_New_P20.Size = New System.Drawing.Size(10, 17)
        '
        'tst_Bon_p20_P
        '
        Me.tst_Bon_p20_P.AutoSize = False
        Me.tst_Bon_p20_P.BackColor = System.Drawing.Color.DimGray
        Me.tst_Bon_p20_P.Name = "tst_Bon_p20_P"
        Me.tst_Bon_p20_P.Size = New System.Drawing.Size(10, 17)
        '
        'sts_Log
        '
        Me.sts_Log.BackColor = System.Drawing.Color.White
        Me.sts_Log.ContextMenuStrip = Me.cms_Lo
        Me.sts_Log.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tst_New_Pv, Me.tst_New_Pv_P, Me.tst_New_Country, Me.tst_New_Cou_P, Me.ToolStripStatusLabel3, Me.tst_New_P20, Me.tst_Bonus_P20, Me.tst_Bon_p20_P, Me.ToolStripStatusLabel5, Me.tst_Score, Me.ToolStripStatusLabel6, Me.tst_Internet, Me.ToolStripStatusLabel7, Me.tst_Ok, Me.ToolStripStatusLabel1, Me.sts_Time})
        Me.sts_Log.Location = New System.Drawing.Point(0, 414)
        Me.sts_Log.Name = "sts_Log"
        Me.sts_Log.Size = New System.Drawing.Size(850, 22)
        Me.sts_Log.TabIndex = 692
        Me.sts_Log.Text = "StatusStrip1"
        '
        'tst_New_Pv
        '
        Me.tst_New_Pv.Name = "tst_New_Pv"
        Me.tst_New_Pv.Size = New System.Drawing.Size(71, 17)
        Me.tst_New_Pv.Text = "N. Provincia"
        '
        'tst_New_Pv_P
        '
        Me.tst_New_Pv_P.AutoSize = False
        Me.tst_New_Pv_P.BackColor = System.Drawing.Color.DimGray
        Me.tst_New_Pv_P.Name = "tst_New_Pv_P"
        Me.tst_New_Pv_P.Size = New System.Drawing.Size(10, 17)
        '
        'tst_New_Country
        '
        Me.tst_New_Country.BackColor = System.Drawing.Color.White
        Me.tst_New_Country.Name = "tst_New_Country"
        Me.tst_New_Country.Size = New System.Drawing.Size(65, 17)
        Me.tst_New_Country.Text = "N. Country"
        '
        'tst_New_Cou_P
        '
        Me.tst_New_Cou_P.AutoSize = False
        Me.tst_New_Cou_P.BackColor = System.Drawing.Color.DimGray
        Me.tst_New_Cou_P.Name = "tst_New_Cou_P"
        Me.tst_New_Cou_P.Size = New System.Drawing.Size(10, 17)
        '
        'tst_Bonus_P20
        '
        Me.tst_Bonus_P20.AutoSize = False
        Me.tst_Bonus_P20.BackColor = System.Drawing.Color.White
        Me.tst_Bonus_P20.Name = "tst_Bonus_P20"
        Me.tst_Bonus_P20.Size = New System.Drawing.Size(55, 17)
        Me.tst_Bonus_P20.Text = "Stop P20"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.AutoSize = False
        Me.ToolStripStatusLabel5.BackColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(40, 17)
        Me.ToolStripStatusLabel5.Text = "Score"
        Me.ToolStripStatusLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.AutoSize = False
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(10, 17)
        '
        'tst_Internet
        '
        Me.tst_Internet.AutoSize = False
        Me.tst_Internet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tst_Internet.Name = "tst_Internet"
        Me.tst_Internet.Size = New System.Drawing.Size(16, 17)
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.AutoSize = False
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(16, 17)
        Me.ToolStripStatusLabel7.Text = " "
        '
        'tst_Ok
        '
        Me.tst_Ok.AutoSize = False
        Me.tst_Ok.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tst_Ok.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tst_Ok.Name = "tst_Ok"
        Me.tst_Ok.Size = New System.Drawing.Size(17, 17)
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(371, 17)
        Me.ToolStripStatusLabel1.Spring = True
        Me.ToolStripStatusLabel1.Text = "Local Time"
        Me.ToolStripStatusLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sts_Time
        '
        Me.sts_Time.ForeColor = System.Drawing.Color.Blue
        Me.sts_Time.Name = "sts_Time"
        Me.sts_Time.Size = New System.Drawing.Size(34, 17)
        Me.sts_Time.Text = "Time"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(134, 367)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 14)
        Me.Label3.TabIndex = 698
        Me.Label3.Text = "Unit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Unit
        '
        Me.txt_Unit.ContextMenuStrip = Me.cms_Lo
        Me.txt_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Unit.ForeColor = System.Drawing.Color.Blue
        Me.txt_Unit.Location = New System.Drawing.Point(134, 384)
        Me.txt_Unit.Name = "txt_Unit"
        Me.txt_Unit.Size = New System.Drawing.Size(52, 22)
        Me.txt_Unit.TabIndex = 673
        Me.txt_Unit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tsm_Log1
        '
        Me.tsm_Log1.Name = "tsm_Log1"
        Me.tsm_Log1.Size = New System.Drawing.Size(192, 22)
        Me.tsm_Log1.Text = "Log A-F10"
        '
        'lbl_Log
        '
        Me.lbl_Log.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Log.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Log.ForeColor = System.Drawing.Color.Red
        Me.lbl_Log.Location = New System.Drawing.Point(98, 59)
        Me.lbl_Log.Name = "lbl_Log"
        Me.lbl_Log.Size = New System.Drawing.Size(423, 21)
        Me.lbl_Log.TabIndex = 690
        Me.lbl_Log.Text = "Log"
        Me.lbl_Log.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Prog_R
        '
        Me.txt_Prog_R.ContextMenuStrip = Me.cms_Lo
        Me.txt_Prog_R.Enabled = False
        Me.txt_Prog_R.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Prog_R.ForeColor = System.Drawing.Color.Blue
        Me.txt_Prog_R.Location = New System.Drawing.Point(67, 279)
        Me.txt_Prog_R.Name = "txt_Prog_R"
        Me.txt_Prog_R.Size = New System.Drawing.Size(48, 35)
        Me.txt_Prog_R.TabIndex = 675
        Me.txt_Prog_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(80, 367)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 697
        Me.Label5.Text = "Club"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Co_Des
        '
        Me.lbl_Co_Des.BackColor = System.Drawing.Color.White
        Me.lbl_Co_Des.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Co_Des.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Co_Des.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Co_Des.Location = New System.Drawing.Point(269, 381)
        Me.lbl_Co_Des.Name = "lbl_Co_Des"
        Me.lbl_Co_Des.Size = New System.Drawing.Size(10, 21)
        Me.lbl_Co_Des.TabIndex = 730
        Me.lbl_Co_Des.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Co_Des.Visible = False
        '
        'lbl_Reg_Col
        '
        Me.lbl_Reg_Col.BackColor = System.Drawing.Color.White
        Me.lbl_Reg_Col.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Reg_Col.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg_Col.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Reg_Col.Location = New System.Drawing.Point(56, 333)
        Me.lbl_Reg_Col.Name = "lbl_Reg_Col"
        Me.lbl_Reg_Col.Size = New System.Drawing.Size(55, 21)
        Me.lbl_Reg_Col.TabIndex = 725
        Me.lbl_Reg_Col.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(64, 316)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 16)
        Me.Label14.TabIndex = 726
        Me.Label14.Text = "Reg"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Pv_Col
        '
        Me.lbl_Pv_Col.BackColor = System.Drawing.Color.White
        Me.lbl_Pv_Col.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Pv_Col.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pv_Col.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Pv_Col.Location = New System.Drawing.Point(10, 334)
        Me.lbl_Pv_Col.Name = "lbl_Pv_Col"
        Me.lbl_Pv_Col.Size = New System.Drawing.Size(40, 21)
        Me.lbl_Pv_Col.TabIndex = 723
        Me.lbl_Pv_Col.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pcb_Vol
        '
        Me.pcb_Vol.BackColor = System.Drawing.Color.Transparent
        Me.pcb_Vol.Location = New System.Drawing.Point(589, 317)
        Me.pcb_Vol.Name = "pcb_Vol"
        Me.pcb_Vol.Size = New System.Drawing.Size(30, 32)
        Me.pcb_Vol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_Vol.TabIndex = 722
        Me.pcb_Vol.TabStop = False
        Me.pcb_Vol.Visible = False
        '
        'lbl_Oper_L
        '
        Me.lbl_Oper_L.BackColor = System.Drawing.Color.White
        Me.lbl_Oper_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Oper_L.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Oper_L.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Oper_L.Location = New System.Drawing.Point(120, 287)
        Me.lbl_Oper_L.Name = "lbl_Oper_L"
        Me.lbl_Oper_L.Size = New System.Drawing.Size(146, 21)
        Me.lbl_Oper_L.TabIndex = 700
        Me.lbl_Oper_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tsm_Esci
        '
        Me.tsm_Esci.Name = "tsm_Esci"
        Me.tsm_Esci.Size = New System.Drawing.Size(94, 22)
        Me.tsm_Esci.Text = "esci"
        '
        'tsm_log3
        '
        Me.tsm_log3.Name = "tsm_log3"
        Me.tsm_log3.Size = New System.Drawing.Size(192, 22)
        Me.tsm_log3.Text = "Log C-F12"
        '
        'tsm_Log2
        '
        Me.tsm_Log2.Name = "tsm_Log2"
        Me.tsm_Log2.Size = New System.Drawing.Size(192, 22)
        Me.tsm_Log2.Text = "Log B-F11"
        '
        'tsm_Log
        '
        Me.tsm_Log.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Log1, Me.tsm_Log2, Me.tsm_log3, Me.tsm_Gest_Abb})
        Me.tsm_Log.Name = "tsm_Log"
        Me.tsm_Log.Size = New System.Drawing.Size(70, 20)
        Me.tsm_Log.Text = "Multi Log"
        '
        'tsm_File
        '
        Me.tsm_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Esci})
        Me.tsm_File.Name = "tsm_File"
        Me.tsm_File.Size = New System.Drawing.Size(37, 20)
        Me.tsm_File.Text = "File"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 316)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 16)
        Me.Label11.TabIndex = 724
        Me.Label11.Text = "Pv"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Find
        '
        Me.btn_Find.BackColor = System.Drawing.Color.White
        Me.btn_Find.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find.Location = New System.Drawing.Point(202, 374)
        Me.btn_Find.Name = "btn_Find"
        Me.btn_Find.Size = New System.Drawing.Size(30, 30)
        Me.btn_Find.TabIndex = 674
        Me.btn_Find.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find.UseVisualStyleBackColor = False
        '
        'btn_Uscit
        '
        Me.btn_Uscit.BackColor = System.Drawing.Color.White
        Me.btn_Uscit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Uscit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Uscit.Location = New System.Drawing.Point(570, 355)
        Me.btn_Uscit.Name = "btn_Uscit"
        Me.btn_Uscit.Size = New System.Drawing.Size(52, 52)
        Me.btn_Uscit.TabIndex = 683
        Me.btn_Uscit.Text = "Exit"
        Me.btn_Uscit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Uscit.UseVisualStyleBackColor = False
        '
        'pic_Static
        '
        Me.pic_Static.BackColor = System.Drawing.SystemColors.Control
        Me.pic_Static.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_Static.Location = New System.Drawing.Point(8, 30)
        Me.pic_Static.Name = "pic_Static"
        Me.pic_Static.Size = New System.Drawing.Size(89, 47)
        Me.pic_Static.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Static.TabIndex = 694
        Me.pic_Static.TabStop = False
        '
        'pic_Coll
        '
        Me.pic_Coll.BackColor = System.Drawing.Color.Transparent
        Me.pic_Coll.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_Coll.Location = New System.Drawing.Point(530, 30)
        Me.pic_Coll.Name = "pic_Coll"
        Me.pic_Coll.Size = New System.Drawing.Size(89, 47)
        Me.pic_Coll.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Coll.TabIndex = 695
        Me.pic_Coll.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_File, Me.tsm_Log, Me.tsm_Impost, Me.tsm_Uti, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(850, 24)
        Me.MenuStrip1.TabIndex = 693
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'dgv_Log
        '
        Me.dgv_Log.AllowUserToAddRows = False
        Me.dgv_Log.AllowUserToDeleteRows = False
        Me.dgv_Log.AllowUserToResizeColumns = False
        Me.dgv_Log.AllowUserToResizeRows = False
        Me.dgv_Log.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv_Log.Location = New System.Drawing.Point(9, 80)
        Me.dgv_Log.MultiSelect = False
        Me.dgv_Log.Name = "dgv_Log"
        Me.dgv_Log.ReadOnly = True
        Me.dgv_Log.RowHeadersWidth = 30
        Me.dgv_Log.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv_Log.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Log.Size = New System.Drawing.Size(613, 182)
        Me.dgv_Log.TabIndex = 689
        '
        'btn_Point
        '
        Me.btn_Point.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Point.Location = New System.Drawing.Point(658, 384)
        Me.btn_Point.Name = "btn_Point"
        Me.btn_Point.Size = New System.Drawing.Size(41, 22)
        Me.btn_Point.TabIndex = 735
        Me.btn_Point.Text = "Point"
        Me.btn_Point.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Point.UseVisualStyleBackColor = True
        '
        'btn_Coun
        '
        Me.btn_Coun.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Coun.Location = New System.Drawing.Point(788, 384)
        Me.btn_Coun.Name = "btn_Coun"
        Me.btn_Coun.Size = New System.Drawing.Size(41, 22)
        Me.btn_Coun.TabIndex = 733
        Me.btn_Coun.Text = "Coun"
        Me.btn_Coun.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Coun.UseVisualStyleBackColor = True
        '
        'btn_P20_N
        '
        Me.btn_P20_N.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_P20_N.Location = New System.Drawing.Point(745, 384)
        Me.btn_P20_N.Name = "btn_P20_N"
        Me.btn_P20_N.Size = New System.Drawing.Size(41, 22)
        Me.btn_P20_N.TabIndex = 732
        Me.btn_P20_N.Text = "P. 20"
        Me.btn_P20_N.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_P20_N.UseVisualStyleBackColor = True
        '
        'btn_Prov_N
        '
        Me.btn_Prov_N.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Prov_N.Location = New System.Drawing.Point(702, 384)
        Me.btn_Prov_N.Name = "btn_Prov_N"
        Me.btn_Prov_N.Size = New System.Drawing.Size(41, 22)
        Me.btn_Prov_N.TabIndex = 731
        Me.btn_Prov_N.Text = "Prov."
        Me.btn_Prov_N.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Prov_N.UseVisualStyleBackColor = True
        '
        'pan_Point
        '
        Me.pan_Point.BackColor = System.Drawing.Color.Transparent
        Me.pan_Point.Controls.Add(Me.Label34)
        Me.pan_Point.Controls.Add(Me.Label33)
        Me.pan_Point.Controls.Add(Me.Label32)
        Me.pan_Point.Controls.Add(Me.Label19)
        Me.pan_Point.Controls.Add(Me.Label20)
        Me.pan_Point.Controls.Add(Me.Label22)
        Me.pan_Point.Controls.Add(Me.Label27)
        Me.pan_Point.Controls.Add(Me.Label28)
        Me.pan_Point.Controls.Add(Me.lbl_P02)
        Me.pan_Point.Controls.Add(Me.lbl_P01)
        Me.pan_Point.Controls.Add(Me.lbl_P05)
        Me.pan_Point.Controls.Add(Me.lbl_p04)
        Me.pan_Point.Controls.Add(Me.lbl_P03)
        Me.pan_Point.Controls.Add(Me.Label78)
        Me.pan_Point.Controls.Add(Me.lbl_Qn2)
        Me.pan_Point.Controls.Add(Me.lbl_Qn1)
        Me.pan_Point.Controls.Add(Me.lbl_Qn5)
        Me.pan_Point.Controls.Add(Me.lbl_Qn4)
        Me.pan_Point.Controls.Add(Me.lbl_An)
        Me.pan_Point.Controls.Add(Me.Label23)
        Me.pan_Point.Controls.Add(Me.lbl_Qn3)
        Me.pan_Point.Controls.Add(Me.Label21)
        Me.pan_Point.Controls.Add(Me.Label24)
        Me.pan_Point.Controls.Add(Me.Label25)
        Me.pan_Point.Controls.Add(Me.Label26)
        Me.pan_Point.Controls.Add(Me.Label29)
        Me.pan_Point.Controls.Add(Me.lbl_Y3)
        Me.pan_Point.Controls.Add(Me.Label30)
        Me.pan_Point.Controls.Add(Me.lbl_Y5)
        Me.pan_Point.Controls.Add(Me.lbl_Y2)
        Me.pan_Point.Controls.Add(Me.lbl_Sc_Ita)
        Me.pan_Point.Controls.Add(Me.lbl_Tn4)
        Me.pan_Point.Controls.Add(Me.lbl_Tn3)
        Me.pan_Point.Controls.Add(Me.lbl_Tn5)
        Me.pan_Point.Controls.Add(Me.lbl_Tn1)
        Me.pan_Point.Controls.Add(Me.lbl_Tn2)
        Me.pan_Point.Controls.Add(Me.lbl_Tit_Con)
        Me.pan_Point.Location = New System.Drawing.Point(626, 25)
        Me.pan_Point.Name = "pan_Point"
        Me.pan_Point.Size = New System.Drawing.Size(218, 262)
        Me.pan_Point.TabIndex = 736
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(10, 189)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(45, 16)
        Me.Label34.TabIndex = 120
        Me.Label34.Text = "Country"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(9, 162)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 16)
        Me.Label33.TabIndex = 119
        Me.Label33.Text = "Primi 20"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(9, 140)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 16)
        Me.Label32.TabIndex = 118
        Me.Label32.Text = "Province"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(157, 161)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 16)
        Me.Label19.TabIndex = 113
        Me.Label19.Text = "="
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(157, 137)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 16)
        Me.Label20.TabIndex = 112
        Me.Label20.Text = "="
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(157, 58)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(10, 16)
        Me.Label22.TabIndex = 110
        Me.Label22.Text = "="
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(157, 184)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 16)
        Me.Label27.TabIndex = 111
        Me.Label27.Text = "="
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(157, 84)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(14, 16)
        Me.Label28.TabIndex = 109
        Me.Label28.Text = "="
        '
        'lbl_P02
        '
        Me.lbl_P02.BackColor = System.Drawing.Color.White
        Me.lbl_P02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_P02.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_P02.ForeColor = System.Drawing.Color.Blue
        Me.lbl_P02.Location = New System.Drawing.Point(123, 82)
        Me.lbl_P02.Name = "lbl_P02"
        Me.lbl_P02.Size = New System.Drawing.Size(29, 20)
        Me.lbl_P02.TabIndex = 108
        Me.lbl_P02.Text = "0"
        Me.lbl_P02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_P01
        '
        Me.lbl_P01.BackColor = System.Drawing.Color.White
        Me.lbl_P01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_P01.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_P01.ForeColor = System.Drawing.Color.Blue
        Me.lbl_P01.Location = New System.Drawing.Point(123, 56)
        Me.lbl_P01.Name = "lbl_P01"
        Me.lbl_P01.Size = New System.Drawing.Size(30, 20)
        Me.lbl_P01.TabIndex = 107
        Me.lbl_P01.Text = "0"
        Me.lbl_P01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_P05
        '
        Me.lbl_P05.BackColor = System.Drawing.Color.White
        Me.lbl_P05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_P05.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_P05.ForeColor = System.Drawing.Color.Blue
        Me.lbl_P05.Location = New System.Drawing.Point(123, 183)
        Me.lbl_P05.Name = "lbl_P05"
        Me.lbl_P05.Size = New System.Drawing.Size(29, 20)
        Me.lbl_P05.TabIndex = 105
        Me.lbl_P05.Text = "0"
        Me.lbl_P05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_p04
        '
        Me.lbl_p04.BackColor = System.Drawing.Color.White
        Me.lbl_p04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_p04.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_p04.ForeColor = System.Drawing.Color.Blue
        Me.lbl_p04.Location = New System.Drawing.Point(123, 158)
        Me.lbl_p04.Name = "lbl_p04"
        Me.lbl_p04.Size = New System.Drawing.Size(29, 20)
        Me.lbl_p04.TabIndex = 104
        Me.lbl_p04.Text = "0"
        Me.lbl_p04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_P03
        '
        Me.lbl_P03.BackColor = System.Drawing.Color.White
        Me.lbl_P03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_P03.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_P03.ForeColor = System.Drawing.Color.Blue
        Me.lbl_P03.Location = New System.Drawing.Point(123, 136)
        Me.lbl_P03.Name = "lbl_P03"
        Me.lbl_P03.Size = New System.Drawing.Size(30, 20)
        Me.lbl_P03.TabIndex = 103
        Me.lbl_P03.Text = "0"
        Me.lbl_P03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(9, 85)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(58, 16)
        Me.Label78.TabIndex = 98
        Me.Label78.Text = "Qso Co <>"
        '
        'lbl_Qn2
        '
        Me.lbl_Qn2.BackColor = System.Drawing.Color.White
        Me.lbl_Qn2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Qn2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qn2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Qn2.Location = New System.Drawing.Point(70, 83)
        Me.lbl_Qn2.Name = "lbl_Qn2"
        Me.lbl_Qn2.Size = New System.Drawing.Size(33, 20)
        Me.lbl_Qn2.TabIndex = 97
        Me.lbl_Qn2.Text = "0"
        Me.lbl_Qn2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Qn1
        '
        Me.lbl_Qn1.BackColor = System.Drawing.Color.White
        Me.lbl_Qn1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Qn1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qn1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Qn1.Location = New System.Drawing.Point(70, 57)
        Me.lbl_Qn1.Name = "lbl_Qn1"
        Me.lbl_Qn1.Size = New System.Drawing.Size(33, 20)
        Me.lbl_Qn1.TabIndex = 96
        Me.lbl_Qn1.Text = "0"
        Me.lbl_Qn1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Qn5
        '
        Me.lbl_Qn5.BackColor = System.Drawing.Color.White
        Me.lbl_Qn5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Qn5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qn5.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Qn5.Location = New System.Drawing.Point(68, 184)
        Me.lbl_Qn5.Name = "lbl_Qn5"
        Me.lbl_Qn5.Size = New System.Drawing.Size(33, 20)
        Me.lbl_Qn5.TabIndex = 94
        Me.lbl_Qn5.Text = "0"
        Me.lbl_Qn5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Qn4
        '
        Me.lbl_Qn4.BackColor = System.Drawing.Color.White
        Me.lbl_Qn4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Qn4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qn4.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Qn4.Location = New System.Drawing.Point(68, 159)
        Me.lbl_Qn4.Name = "lbl_Qn4"
        Me.lbl_Qn4.Size = New System.Drawing.Size(33, 20)
        Me.lbl_Qn4.TabIndex = 93
        Me.lbl_Qn4.Text = "0"
        Me.lbl_Qn4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_An
        '
        Me.lbl_An.BackColor = System.Drawing.Color.White
        Me.lbl_An.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_An.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_An.ForeColor = System.Drawing.Color.Red
        Me.lbl_An.Location = New System.Drawing.Point(174, 107)
        Me.lbl_An.Name = "lbl_An"
        Me.lbl_An.Size = New System.Drawing.Size(36, 20)
        Me.lbl_An.TabIndex = 78
        Me.lbl_An.Text = "0"
        Me.lbl_An.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(151, 111)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(17, 16)
        Me.Label23.TabIndex = 85
        Me.Label23.Text = "n."
        '
        'lbl_Qn3
        '
        Me.lbl_Qn3.BackColor = System.Drawing.Color.White
        Me.lbl_Qn3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Qn3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qn3.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Qn3.Location = New System.Drawing.Point(68, 137)
        Me.lbl_Qn3.Name = "lbl_Qn3"
        Me.lbl_Qn3.Size = New System.Drawing.Size(33, 20)
        Me.lbl_Qn3.TabIndex = 92
        Me.lbl_Qn3.Text = "0"
        Me.lbl_Qn3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(9, 111)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(50, 16)
        Me.Label21.TabIndex = 88
        Me.Label21.Text = "Annullati"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(9, 57)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(52, 16)
        Me.Label24.TabIndex = 86
        Me.Label24.Text = "Qso Co ="
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(9, 227)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(76, 13)
        Me.Label25.TabIndex = 89
        Me.Label25.Text = "Totale Punti"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(104, 164)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(15, 16)
        Me.Label26.TabIndex = 84
        Me.Label26.Text = "X"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(14, 57)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(52, 16)
        Me.Label29.TabIndex = 87
        Me.Label29.Text = "Qso Pv ="
        '
        'lbl_Y3
        '
        Me.lbl_Y3.AutoSize = True
        Me.lbl_Y3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Y3.Location = New System.Drawing.Point(104, 140)
        Me.lbl_Y3.Name = "lbl_Y3"
        Me.lbl_Y3.Size = New System.Drawing.Size(15, 16)
        Me.lbl_Y3.TabIndex = 83
        Me.lbl_Y3.Text = "X"
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(104, 59)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(10, 16)
        Me.Label30.TabIndex = 81
        Me.Label30.Text = "X"
        '
        'lbl_Y5
        '
        Me.lbl_Y5.AutoSize = True
        Me.lbl_Y5.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Y5.Location = New System.Drawing.Point(104, 189)
        Me.lbl_Y5.Name = "lbl_Y5"
        Me.lbl_Y5.Size = New System.Drawing.Size(15, 16)
        Me.lbl_Y5.TabIndex = 82
        Me.lbl_Y5.Text = "X"
        '
        'lbl_Y2
        '
        Me.lbl_Y2.AutoSize = True
        Me.lbl_Y2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Y2.Location = New System.Drawing.Point(104, 85)
        Me.lbl_Y2.Name = "lbl_Y2"
        Me.lbl_Y2.Size = New System.Drawing.Size(15, 16)
        Me.lbl_Y2.TabIndex = 80
        Me.lbl_Y2.Text = "X"
        '
        'lbl_Sc_Ita
        '
        Me.lbl_Sc_Ita.BackColor = System.Drawing.Color.White
        Me.lbl_Sc_Ita.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Sc_Ita.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sc_Ita.ForeColor = System.Drawing.Color.Red
        Me.lbl_Sc_Ita.Location = New System.Drawing.Point(153, 224)
        Me.lbl_Sc_Ita.Name = "lbl_Sc_Ita"
        Me.lbl_Sc_Ita.Size = New System.Drawing.Size(56, 20)
        Me.lbl_Sc_Ita.TabIndex = 79
        Me.lbl_Sc_Ita.Text = "0"
        Me.lbl_Sc_Ita.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Tn4
        '
        Me.lbl_Tn4.BackColor = System.Drawing.Color.White
        Me.lbl_Tn4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Tn4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tn4.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tn4.Location = New System.Drawing.Point(173, 159)
        Me.lbl_Tn4.Name = "lbl_Tn4"
        Me.lbl_Tn4.Size = New System.Drawing.Size(36, 20)
        Me.lbl_Tn4.TabIndex = 77
        Me.lbl_Tn4.Text = "0"
        Me.lbl_Tn4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Tn3
        '
        Me.lbl_Tn3.BackColor = System.Drawing.Color.White
        Me.lbl_Tn3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Tn3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tn3.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tn3.Location = New System.Drawing.Point(173, 135)
        Me.lbl_Tn3.Name = "lbl_Tn3"
        Me.lbl_Tn3.Size = New System.Drawing.Size(36, 20)
        Me.lbl_Tn3.TabIndex = 76
        Me.lbl_Tn3.Text = "0"
        Me.lbl_Tn3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Tn5
        '
        Me.lbl_Tn5.BackColor = System.Drawing.Color.White
        Me.lbl_Tn5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Tn5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tn5.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tn5.Location = New System.Drawing.Point(173, 184)
        Me.lbl_Tn5.Name = "lbl_Tn5"
        Me.lbl_Tn5.Size = New System.Drawing.Size(36, 20)
        Me.lbl_Tn5.TabIndex = 75
        Me.lbl_Tn5.Text = "0"
        Me.lbl_Tn5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Tn1
        '
        Me.lbl_Tn1.BackColor = System.Drawing.Color.White
        Me.lbl_Tn1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Tn1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tn1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tn1.Location = New System.Drawing.Point(173, 57)
        Me.lbl_Tn1.Name = "lbl_Tn1"
        Me.lbl_Tn1.Size = New System.Drawing.Size(36, 20)
        Me.lbl_Tn1.TabIndex = 74
        Me.lbl_Tn1.Text = "0"
        Me.lbl_Tn1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Tn2
        '
        Me.lbl_Tn2.BackColor = System.Drawing.Color.White
        Me.lbl_Tn2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Tn2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tn2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tn2.Location = New System.Drawing.Point(173, 81)
        Me.lbl_Tn2.Name = "lbl_Tn2"
        Me.lbl_Tn2.Size = New System.Drawing.Size(36, 20)
        Me.lbl_Tn2.TabIndex = 73
        Me.lbl_Tn2.Text = "0"
        Me.lbl_Tn2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Tit_Con
        '
        Me.lbl_Tit_Con.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Con.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Con.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Con.Location = New System.Drawing.Point(6, 2)
        Me.lbl_Tit_Con.Name = "lbl_Tit_Con"
        Me.lbl_Tit_Con.Size = New System.Drawing.Size(204, 35)
        Me.lbl_Tit_Con.TabIndex = 6
        Me.lbl_Tit_Con.Text = "Situazione Punti"
        Me.lbl_Tit_Con.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pan_Prov
        '
        Me.pan_Prov.BackColor = System.Drawing.Color.Transparent
        Me.pan_Prov.Controls.Add(Me.Lbl_P_Name)
        Me.pan_Prov.Controls.Add(Me.Lbl_Prov)
        Me.pan_Prov.Controls.Add(Me.dgv_Pvc)
        Me.pan_Prov.Controls.Add(Me.dgv_Pv)
        Me.pan_Prov.Controls.Add(Me.dgv_Pvq)
        Me.pan_Prov.Location = New System.Drawing.Point(629, 27)
        Me.pan_Prov.Name = "pan_Prov"
        Me.pan_Prov.Size = New System.Drawing.Size(218, 357)
        Me.pan_Prov.TabIndex = 737
        Me.pan_Prov.Visible = False
        '
        'Lbl_P_Name
        '
        Me.Lbl_P_Name.Font = New System.Drawing.Font("Comic Sans MS", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_P_Name.ForeColor = System.Drawing.Color.Red
        Me.Lbl_P_Name.Location = New System.Drawing.Point(9, 25)
        Me.Lbl_P_Name.Name = "Lbl_P_Name"
        Me.Lbl_P_Name.Size = New System.Drawing.Size(197, 26)
        Me.Lbl_P_Name.TabIndex = 557
        Me.Lbl_P_Name.Text = "Label10"
        Me.Lbl_P_Name.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Prov
        '
        Me.Lbl_Prov.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Prov.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Prov.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Prov.Location = New System.Drawing.Point(3, -7)
        Me.Lbl_Prov.Name = "Lbl_Prov"
        Me.Lbl_Prov.Size = New System.Drawing.Size(212, 31)
        Me.Lbl_Prov.TabIndex = 556
        Me.Lbl_Prov.Text = "Province"
        Me.Lbl_Prov.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'dgv_Pvc
        '
        Me.dgv_Pvc.AllowUserToAddRows = False
        Me.dgv_Pvc.AllowUserToDeleteRows = False
        Me.dgv_Pvc.AllowUserToResizeColumns = False
        Me.dgv_Pvc.AllowUserToResizeRows = False
        Me.dgv_Pvc.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv_Pvc.Location = New System.Drawing.Point(14, 207)
        Me.dgv_Pvc.Name = "dgv_Pvc"
        Me.dgv_Pvc.ReadOnly = True
        Me.dgv_Pvc.RowHeadersWidth = 25
        Me.dgv_Pvc.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv_Pvc.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Pvc.Size = New System.Drawing.Size(189, 132)
        Me.dgv_Pvc.TabIndex = 7
        '
        'dgv_Pv
        '
        Me.dgv_Pv.AllowUserToAddRows = False
        Me.dgv_Pv.AllowUserToDeleteRows = False
        Me.dgv_Pv.AllowUserToResizeColumns = False
        Me.dgv_Pv.AllowUserToResizeRows = False
        Me.dgv_Pv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv_Pv.Location = New System.Drawing.Point(14, 56)
        Me.dgv_Pv.Name = "dgv_Pv"
        Me.dgv_Pv.ReadOnly = True
        Me.dgv_Pv.RowHeadersWidth = 25
        Me.dgv_Pv.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv_Pv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Pv.Size = New System.Drawing.Size(189, 150)
        Me.dgv_Pv.TabIndex = 6
        '
        'dgv_Pvq
        '
        Me.dgv_Pvq.AllowUserToAddRows = False
        Me.dgv_Pvq.AllowUserToDeleteRows = False
        Me.dgv_Pvq.AllowUserToResizeColumns = False
        Me.dgv_Pvq.AllowUserToResizeRows = False
        Me.dgv_Pvq.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv_Pvq.Location = New System.Drawing.Point(15, 56)
        Me.dgv_Pvq.Name = "dgv_Pvq"
        Me.dgv_Pvq.ReadOnly = True
        Me.dgv_Pvq.RowHeadersWidth = 25
        Me.dgv_Pvq.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv_Pvq.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Pvq.Size = New System.Drawing.Size(189, 281)
        Me.dgv_Pvq.TabIndex = 8
        Me.dgv_Pvq.Visible = False
        '
        'pan_20
        '
        Me.pan_20.BackColor = System.Drawing.Color.Transparent
        Me.pan_20.Controls.Add(Me.Label17)
        Me.pan_20.Controls.Add(Me.lbl_nu_20)
        Me.pan_20.Controls.Add(Me.lbl_N_col)
        Me.pan_20.Controls.Add(Me.Label18)
        Me.pan_20.Controls.Add(Me.dgv_P20_C)
        Me.pan_20.Controls.Add(Me.Label15)
        Me.pan_20.Controls.Add(Me.dgv_P20)
        Me.pan_20.Location = New System.Drawing.Point(626, 35)
        Me.pan_20.Name = "pan_20"
        Me.pan_20.Size = New System.Drawing.Size(218, 349)
        Me.pan_20.TabIndex = 738
        Me.pan_20.Visible = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(137, 324)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(28, 17)
        Me.Label17.TabIndex = 15
        Me.Label17.Text = "Su"
        '
        'lbl_nu_20
        '
        Me.lbl_nu_20.BackColor = System.Drawing.Color.White
        Me.lbl_nu_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_nu_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_nu_20.ForeColor = System.Drawing.Color.Red
        Me.lbl_nu_20.Location = New System.Drawing.Point(93, 325)
        Me.lbl_nu_20.Name = "lbl_nu_20"
        Me.lbl_nu_20.Size = New System.Drawing.Size(32, 17)
        Me.lbl_nu_20.TabIndex = 14
        Me.lbl_nu_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_N_col
        '
        Me.lbl_N_col.BackColor = System.Drawing.Color.White
        Me.lbl_N_col.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_N_col.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_N_col.ForeColor = System.Drawing.Color.Blue
        Me.lbl_N_col.Location = New System.Drawing.Point(175, 324)
        Me.lbl_N_col.Name = "lbl_N_col"
        Me.lbl_N_col.Size = New System.Drawing.Size(32, 17)
        Me.lbl_N_col.TabIndex = 13
        Me.lbl_N_col.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(11, 324)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 17)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Collegati:"
        '
        'dgv_P20_C
        '
        Me.dgv_P20_C.AllowUserToAddRows = False
        Me.dgv_P20_C.AllowUserToDeleteRows = False
        Me.dgv_P20_C.AllowUserToResizeColumns = False
        Me.dgv_P20_C.AllowUserToResizeRows = False
        Me.dgv_P20_C.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_P20_C.Location = New System.Drawing.Point(12, 178)
        Me.dgv_P20_C.MultiSelect = False
        Me.dgv_P20_C.Name = "dgv_P20_C"
        Me.dgv_P20_C.ReadOnly = True
        Me.dgv_P20_C.RowHeadersWidth = 25
        Me.dgv_P20_C.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_P20_C.Size = New System.Drawing.Size(195, 140)
        Me.dgv_P20_C.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(22, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(191, 23)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Primi 20"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'dgv_P20
        '
        Me.dgv_P20.AllowUserToAddRows = False
        Me.dgv_P20.AllowUserToDeleteRows = False
        Me.dgv_P20.AllowUserToResizeColumns = False
        Me.dgv_P20.AllowUserToResizeRows = False
        Me.dgv_P20.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv_P20.Location = New System.Drawing.Point(12, 34)
        Me.dgv_P20.MultiSelect = False
        Me.dgv_P20.Name = "dgv_P20"
        Me.dgv_P20.ReadOnly = True
        Me.dgv_P20.RowHeadersWidth = 25
        Me.dgv_P20.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv_P20.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_P20.Size = New System.Drawing.Size(195, 140)
        Me.dgv_P20.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(400, 310)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(33, 16)
        Me.Label13.TabIndex = 740
        Me.Label13.Text = "Punti"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lbl_Scc
        '
        Me.Lbl_Scc.BackColor = System.Drawing.Color.White
        Me.Lbl_Scc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Scc.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Scc.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Scc.Location = New System.Drawing.Point(398, 328)
        Me.Lbl_Scc.Name = "Lbl_Scc"
        Me.Lbl_Scc.Size = New System.Drawing.Size(35, 21)
        Me.Lbl_Scc.TabIndex = 739
        Me.Lbl_Scc.Text = "0"
        Me.Lbl_Scc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Pan_Country
        '
        Me.Pan_Country.BackColor = System.Drawing.Color.Transparent
        Me.Pan_Country.Controls.Add(Me.dgv_Cou)
        Me.Pan_Country.Controls.Add(Me.Dgv_Log_1)
        Me.Pan_Country.Controls.Add(Me.Label16)
        Me.Pan_Country.Location = New System.Drawing.Point(621, 40)
        Me.Pan_Country.Name = "Pan_Country"
        Me.Pan_Country.Size = New System.Drawing.Size(229, 337)
        Me.Pan_Country.TabIndex = 558
        Me.Pan_Country.Visible = False
        '
        'dgv_Cou
        '
        Me.dgv_Cou.AllowUserToAddRows = False
        Me.dgv_Cou.AllowUserToDeleteRows = False
        Me.dgv_Cou.AllowUserToResizeColumns = False
        Me.dgv_Cou.AllowUserToResizeRows = False
        Me.dgv_Cou.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv_Cou.Location = New System.Drawing.Point(11, 41)
        Me.dgv_Cou.Name = "dgv_Cou"
        Me.dgv_Cou.ReadOnly = True
        Me.dgv_Cou.RowHeadersWidth = 25
        Me.dgv_Cou.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv_Cou.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Cou.Size = New System.Drawing.Size(197, 148)
        Me.dgv_Cou.TabIndex = 9
        '
        'Dgv_Log_1
        '
        Me.Dgv_Log_1.AllowUserToAddRows = False
        Me.Dgv_Log_1.AllowUserToDeleteRows = False
        Me.Dgv_Log_1.AllowUserToResizeColumns = False
        Me.Dgv_Log_1.AllowUserToResizeRows = False
        Me.Dgv_Log_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Dgv_Log_1.Location = New System.Drawing.Point(11, 195)
        Me.Dgv_Log_1.Name = "Dgv_Log_1"
        Me.Dgv_Log_1.ReadOnly = True
        Me.Dgv_Log_1.RowHeadersWidth = 25
        Me.Dgv_Log_1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Dgv_Log_1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Dgv_Log_1.Size = New System.Drawing.Size(197, 134)
        Me.Dgv_Log_1.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(15, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(191, 37)
        Me.Label16.TabIndex = 11
        Me.Label16.Text = "Country"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tim_Vis
        '
        Me.tim_Vis.Interval = 15000
        '
        'Frm_Log_Ita_Sit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(850, 436)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Lbl_Scc)
        Me.Controls.Add(Me.btn_Point)
        Me.Controls.Add(Me.btn_Coun)
        Me.Controls.Add(Me.btn_P20_N)
        Me.Controls.Add(Me.pan_Time)
        Me.Controls.Add(Me.lbl_Cont)
        Me.Controls.Add(Me.lbl_Zon)
        Me.Controls.Add(Me.lbl_Tim)
        Me.Controls.Add(Me.txt_Club)
        Me.Controls.Add(Me.txt_Prefix)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_Coun_L)
        Me.Controls.Add(Me.lbl_Reg_Tx)
        Me.Controls.Add(Me.lbl_Prov_Tx)
        Me.Controls.Add(Me.btn_Rst)
        Me.Controls.Add(Me.btn_Mode)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lbl_Data)
        Me.Controls.Add(Me.lbl_Gen)
        Me.Controls.Add(Me.lbl_Avvi)
        Me.Controls.Add(Me.lbl_Band)
        Me.Controls.Add(Me.lbl_mlog)
        Me.Controls.Add(Me.lbl_K_Log)
        Me.Controls.Add(Me.lbl_Op)
        Me.Controls.Add(Me.lbl_Fin)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btn_Cambia_Data)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmb_S)
        Me.Controls.Add(Me.cmb_R)
        Me.Controls.Add(Me.lbl_Title)
        Me.Controls.Add(Me.lbl_Rs)
        Me.Controls.Add(Me.cmb_Mode)
        Me.Controls.Add(Me.lbl_Mode)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.lbl_Prog_Mod)
        Me.Controls.Add(Me.lbl_Prog_I)
        Me.Controls.Add(Me.btn_Mod)
        Me.Controls.Add(Me.sts_Log)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_Unit)
        Me.Controls.Add(Me.lbl_Log)
        Me.Controls.Add(Me.txt_Prog_R)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbl_Co_Des)
        Me.Controls.Add(Me.lbl_Reg_Col)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lbl_Pv_Col)
        Me.Controls.Add(Me.pcb_Vol)
        Me.Controls.Add(Me.lbl_Oper_L)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.btn_Find)
        Me.Controls.Add(Me.btn_Uscit)
        Me.Controls.Add(Me.pic_Static)
        Me.Controls.Add(Me.pic_Coll)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.dgv_Log)
        Me.Controls.Add(Me.lbl_Prg)
        Me.Controls.Add(Me.lbl_Call_M)
        Me.Controls.Add(Me.btn_Sav)
        Me.Controls.Add(Me.btn_Agg)
        Me.Controls.Add(Me.btn_Inserim)
        Me.Controls.Add(Me.pan_Prov)
        Me.Controls.Add(Me.pan_20)
        Me.Controls.Add(Me.pan_Point)
        Me.Controls.Add(Me.Pan_Country)
        Me.Controls.Add(Me.btn_Prov_N)
        Me.Controls.Add(Me.btn_Del)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Frm_Log_Ita_Sit"
        Me.TopMost = True
        Me.pan_Time.ResumeLayout(False)
        Me.sts_Log.ResumeLayout(False)
        Me.sts_Log.PerformLayout()
        CType(Me.pcb_Vol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Static, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Coll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.dgv_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan_Point.ResumeLayout(False)
        Me.pan_Point.PerformLayout()
        Me.pan_Prov.ResumeLayout(False)
        CType(Me.dgv_Pvc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Pv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Pvq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pan_20.ResumeLayout(False)
        CType(Me.dgv_P20_C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_P20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pan_Country.ResumeLayout(False)
        CType(Me.dgv_Cou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv_Log_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
