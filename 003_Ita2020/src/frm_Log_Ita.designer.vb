Partial Class frm_Log_Ita
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Log_Ita))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_Unit = New System.Windows.Forms.TextBox()
        Me.cms_Lo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsm_Log1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_Log = New System.Windows.Forms.Label()
        Me.tst_New_Cou_P = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_New_Country = New System.Windows.Forms.ToolStripStatusLabel()
        Me.txt_Prog_R = New System.Windows.Forms.TextBox()
        Me.tst_Internet = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_New_P20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Score = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btn_Ch = New System.Windows.Forms.Button()
        Me.sts_Log = New System.Windows.Forms.StatusStrip()
        Me.tst_New_Pv = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_New_Pv_P = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Ok = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.sts_Time = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_Time = New System.Windows.Forms.ComboBox()
        Me.cmb_Ora = New System.Windows.Forms.ComboBox()
        Me.lbl_Reg_Col = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lbl_Pv_Col = New System.Windows.Forms.Label()
        Me.pcb_Vol = New System.Windows.Forms.PictureBox()
        Me.lbl_Oper_L = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tsm_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Esci = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_Find = New System.Windows.Forms.Button()
        Me.btn_Uscit = New System.Windows.Forms.Button()
        Me.pic_Static = New System.Windows.Forms.PictureBox()
        Me.dgv_Log = New System.Windows.Forms.DataGridView()
        Me.pic_Coll = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsm_Log = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Log2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_log3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Gest_Abb = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Impost = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Option = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Uti = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControlloVolumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Guida = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Inf = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_Clear = New System.Windows.Forms.Button()
        Me.lbl_Prg = New System.Windows.Forms.Label()
        Me.btn_Mod = New System.Windows.Forms.Button()
        Me.btn_Inserim = New System.Windows.Forms.Button()
        Me.btn_Del = New System.Windows.Forms.Button()
        Me.btn_Sav = New System.Windows.Forms.Button()
        Me.btn_Agg = New System.Windows.Forms.Button()
        Me.lbl_Coun_L = New System.Windows.Forms.Label()
        Me.lbl_Reg_Tx = New System.Windows.Forms.Label()
        Me.lbl_Prov_Tx = New System.Windows.Forms.Label()
        Me.btn_Rst = New System.Windows.Forms.Button()
        Me.btn_Mode = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbl_Band = New System.Windows.Forms.Label()
        Me.lbl_Data = New System.Windows.Forms.Label()
        Me.lbl_Gen = New System.Windows.Forms.Label()
        Me.pan_Time = New System.Windows.Forms.Panel()
        Me.cmb_Date = New System.Windows.Forms.ComboBox()
        Me.lbl_mlog = New System.Windows.Forms.Label()
        Me.lbl_K_Log = New System.Windows.Forms.Label()
        Me.lbl_Avvi = New System.Windows.Forms.Label()
        Me.lbl_Mode = New System.Windows.Forms.Label()
        Me.lbl_Prog_Mod = New System.Windows.Forms.Label()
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
        Me.lbl_Prog_I = New System.Windows.Forms.Label()
        Me.cmb_Mode = New System.Windows.Forms.ComboBox()
        Me.txt_Prefix = New System.Windows.Forms.TextBox()
        Me.txt_Club = New System.Windows.Forms.TextBox()
        Me.lbl_Tim = New System.Windows.Forms.Label()
        Me.lbl_Cont = New System.Windows.Forms.Label()
        Me.lbl_Zon = New System.Windows.Forms.Label()
        Me.lbl_Co_Des = New System.Windows.Forms.Label()
        Me.Lbl_Scc = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.sts_Log.SuspendLayout()
        CType(Me.pcb_Vol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Static, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Coll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.pan_Time.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 367)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 629
        Me.Label4.Text = "Prefix"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(134, 367)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 14)
        Me.Label3.TabIndex = 631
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
        Me.txt_Unit.TabIndex = 2
        Me.txt_Unit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cms_Lo
        '
        Me.cms_Lo.Name = "cms_Lo"
        Me.cms_Lo.Size = New System.Drawing.Size(61, 4)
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
        Me.lbl_Log.TabIndex = 623
        Me.lbl_Log.Text = "Log"
        Me.lbl_Log.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tst_New_Cou_P
        '
        Me.tst_New_Cou_P.AutoSize = False
        Me.tst_New_Cou_P.BackColor = System.Drawing.Color.DimGray
        Me.tst_New_Cou_P.Name = "tst_New_Cou_P"
        Me.tst_New_Cou_P.Size = New System.Drawing.Size(10, 17)
        '
        'tst_New_Country
        '
        Me.tst_New_Country.BackColor = System.Drawing.Color.White
        Me.tst_New_Country.Name = "tst_New_Country"
        Me.tst_New_Country.Size = New System.Drawing.Size(65, 17)
        Me.tst_New_Country.Text = "N. Country"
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
        Me.txt_Prog_R.TabIndex = 4
        Me.txt_Prog_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tst_Internet
        '
        Me.tst_Internet.AutoSize = False
        Me.tst_Internet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tst_Internet.Name = "tst_Internet"
        Me.tst_Internet.Size = New System.Drawing.Size(16, 17)
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(80, 367)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 630
        Me.Label5.Text = "Club"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'tst_New_P20
        '
        Me.tst_New_P20.AutoSize = False
        Me.tst_New_P20.BackColor = System.Drawing.Color.DimGray
        Me.tst_New_P20.Name = "tst_New_P20"
        Me.tst_New_P20.Size = New System.Drawing.Size(10, 17)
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
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = False
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(55, 17)
        Me.ToolStripStatusLabel3.Text = "Primo 20"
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
        'sts_Log
        '
        Me.sts_Log.BackColor = System.Drawing.Color.White
        Me.sts_Log.ContextMenuStrip = Me.cms_Lo
        Me.sts_Log.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tst_New_Pv, Me.tst_New_Pv_P, Me.tst_New_Country, Me.tst_New_Cou_P, Me.ToolStripStatusLabel3, Me.tst_New_P20, Me.ToolStripStatusLabel5, Me.tst_Score, Me.ToolStripStatusLabel6, Me.tst_Internet, Me.ToolStripStatusLabel7, Me.tst_Ok, Me.ToolStripStatusLabel1, Me.sts_Time})
        Me.sts_Log.Location = New System.Drawing.Point(0, 417)
        Me.sts_Log.Name = "sts_Log"
        Me.sts_Log.Size = New System.Drawing.Size(633, 22)
        Me.sts_Log.TabIndex = 625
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
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(219, 17)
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
        'lbl_Reg_Col
        '
        Me.lbl_Reg_Col.BackColor = System.Drawing.Color.White
        Me.lbl_Reg_Col.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Reg_Col.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg_Col.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Reg_Col.Location = New System.Drawing.Point(56, 330)
        Me.lbl_Reg_Col.Name = "lbl_Reg_Col"
        Me.lbl_Reg_Col.Size = New System.Drawing.Size(55, 21)
        Me.lbl_Reg_Col.TabIndex = 665
        Me.lbl_Reg_Col.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(64, 313)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(38, 16)
        Me.Label14.TabIndex = 666
        Me.Label14.Text = "Reg"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Pv_Col
        '
        Me.lbl_Pv_Col.BackColor = System.Drawing.Color.White
        Me.lbl_Pv_Col.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Pv_Col.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pv_Col.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Pv_Col.Location = New System.Drawing.Point(10, 331)
        Me.lbl_Pv_Col.Name = "lbl_Pv_Col"
        Me.lbl_Pv_Col.Size = New System.Drawing.Size(40, 21)
        Me.lbl_Pv_Col.TabIndex = 663
        Me.lbl_Pv_Col.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pcb_Vol
        '
        Me.pcb_Vol.BackColor = System.Drawing.Color.Transparent
        Me.pcb_Vol.Location = New System.Drawing.Point(589, 317)
        Me.pcb_Vol.Name = "pcb_Vol"
        Me.pcb_Vol.Size = New System.Drawing.Size(30, 32)
        Me.pcb_Vol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pcb_Vol.TabIndex = 662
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
        Me.lbl_Oper_L.TabIndex = 633
        Me.lbl_Oper_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 313)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 16)
        Me.Label11.TabIndex = 664
        Me.Label11.Text = "Pv"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tsm_File
        '
        Me.tsm_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Esci})
        Me.tsm_File.Name = "tsm_File"
        Me.tsm_File.Size = New System.Drawing.Size(37, 20)
        Me.tsm_File.Text = "File"
        '
        'tsm_Esci
        '
        Me.tsm_Esci.Name = "tsm_Esci"
        Me.tsm_Esci.Size = New System.Drawing.Size(94, 22)
        Me.tsm_Esci.Text = "esci"
        '
        'btn_Find
        '
        Me.btn_Find.BackColor = System.Drawing.Color.White
        Me.btn_Find.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find.Location = New System.Drawing.Point(202, 374)
        Me.btn_Find.Name = "btn_Find"
        Me.btn_Find.Size = New System.Drawing.Size(30, 30)
        Me.btn_Find.TabIndex = 3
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
        Me.btn_Uscit.TabIndex = 16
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
        Me.pic_Static.TabIndex = 627
        Me.pic_Static.TabStop = False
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
        Me.dgv_Log.TabIndex = 622
        '
        'pic_Coll
        '
        Me.pic_Coll.BackColor = System.Drawing.Color.Transparent
        Me.pic_Coll.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_Coll.Location = New System.Drawing.Point(530, 30)
        Me.pic_Coll.Name = "pic_Coll"
        Me.pic_Coll.Size = New System.Drawing.Size(89, 47)
        Me.pic_Coll.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Coll.TabIndex = 628
        Me.pic_Coll.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_File, Me.tsm_Log, Me.tsm_Impost, Me.tsm_Uti, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(633, 24)
        Me.MenuStrip1.TabIndex = 626
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsm_Log
        '
        Me.tsm_Log.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Log1, Me.tsm_Log2, Me.tsm_log3, Me.tsm_Gest_Abb})
        Me.tsm_Log.Name = "tsm_Log"
        Me.tsm_Log.Size = New System.Drawing.Size(70, 20)
        Me.tsm_Log.Text = "Multi Log"
        '
        'tsm_Log2
        '
        Me.tsm_Log2.Name = "tsm_Log2"
        Me.tsm_Log2.Size = New System.Drawing.Size(192, 22)
        Me.tsm_Log2.Text = "Log B-F11"
        '
        'tsm_log3
        '
        Me.tsm_log3.Name = "tsm_log3"
        Me.tsm_log3.Size = New System.Drawing.Size(192, 22)
        Me.tsm_log3.Text = "Log C-F12"
        '
        'tsm_Gest_Abb
        '
        Me.tsm_Gest_Abb.Name = "tsm_Gest_Abb"
        Me.tsm_Gest_Abb.Size = New System.Drawing.Size(192, 22)
        Me.tsm_Gest_Abb.Text = "Gestione Abbinamenti"
        '
        'tsm_Impost
        '
        Me.tsm_Impost.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Option})
        Me.tsm_Impost.Name = "tsm_Impost"
        Me.tsm_Impost.Size = New System.Drawing.Size(87, 20)
        Me.tsm_Impost.Text = "Impostazioni"
        '
        'tsm_Option
        '
        Me.tsm_Option.Name = "tsm_Option"
        Me.tsm_Option.Size = New System.Drawing.Size(115, 22)
        Me.tsm_Option.Text = "Opzioni"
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
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Guida, Me.tsm_Inf})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'tsm_Guida
        '
        Me.tsm_Guida.Name = "tsm_Guida"
        Me.tsm_Guida.Size = New System.Drawing.Size(105, 22)
        Me.tsm_Guida.Text = "Guida"
        '
        'tsm_Inf
        '
        Me.tsm_Inf.Name = "tsm_Inf"
        Me.tsm_Inf.Size = New System.Drawing.Size(105, 22)
        Me.tsm_Inf.Text = "Info"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(171, 312)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 16)
        Me.Label6.TabIndex = 620
        Me.Label6.Text = "Country" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.White
        Me.btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear.Location = New System.Drawing.Point(398, 355)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(52, 52)
        Me.btn_Clear.TabIndex = 17
        Me.btn_Clear.Text = "Clear"
        Me.btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear.UseVisualStyleBackColor = False
        '
        'lbl_Prg
        '
        Me.lbl_Prg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Prg.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prg.Location = New System.Drawing.Point(6, 261)
        Me.lbl_Prg.Name = "lbl_Prg"
        Me.lbl_Prg.Size = New System.Drawing.Size(120, 13)
        Me.lbl_Prg.TabIndex = 638
        Me.lbl_Prg.Text = "Progressivi"
        Me.lbl_Prg.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.btn_Mod.TabIndex = 18
        Me.btn_Mod.Text = "Modif."
        Me.btn_Mod.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Mod.UseVisualStyleBackColor = False
        '
        'btn_Inserim
        '
        Me.btn_Inserim.BackColor = System.Drawing.Color.White
        Me.btn_Inserim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Inserim.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Inserim.Location = New System.Drawing.Point(514, 355)
        Me.btn_Inserim.Name = "btn_Inserim"
        Me.btn_Inserim.Size = New System.Drawing.Size(52, 52)
        Me.btn_Inserim.TabIndex = 19
        Me.btn_Inserim.Text = "An. F3"
        Me.btn_Inserim.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Inserim.UseVisualStyleBackColor = False
        Me.btn_Inserim.Visible = False
        '
        'btn_Del
        '
        Me.btn_Del.BackColor = System.Drawing.Color.White
        Me.btn_Del.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Del.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Del.Location = New System.Drawing.Point(514, 355)
        Me.btn_Del.Name = "btn_Del"
        Me.btn_Del.Size = New System.Drawing.Size(52, 52)
        Me.btn_Del.TabIndex = 636
        Me.btn_Del.Text = "Delete"
        Me.btn_Del.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Del.UseVisualStyleBackColor = False
        Me.btn_Del.Visible = False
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
        Me.btn_Sav.TabIndex = 15
        Me.btn_Sav.Text = "Save"
        Me.btn_Sav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav.UseVisualStyleBackColor = False
        '
        'btn_Agg
        '
        Me.btn_Agg.BackColor = System.Drawing.Color.White
        Me.btn_Agg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Agg.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Agg.Location = New System.Drawing.Point(338, 355)
        Me.btn_Agg.Name = "btn_Agg"
        Me.btn_Agg.Size = New System.Drawing.Size(52, 52)
        Me.btn_Agg.TabIndex = 632
        Me.btn_Agg.Text = "Ag. F4"
        Me.btn_Agg.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Agg.UseVisualStyleBackColor = False
        Me.btn_Agg.Visible = False
        '
        'lbl_Coun_L
        '
        Me.lbl_Coun_L.BackColor = System.Drawing.Color.White
        Me.lbl_Coun_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Coun_L.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Coun_L.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Coun_L.Location = New System.Drawing.Point(117, 330)
        Me.lbl_Coun_L.Name = "lbl_Coun_L"
        Me.lbl_Coun_L.Size = New System.Drawing.Size(159, 21)
        Me.lbl_Coun_L.TabIndex = 634
        Me.lbl_Coun_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Reg_Tx
        '
        Me.lbl_Reg_Tx.BackColor = System.Drawing.Color.White
        Me.lbl_Reg_Tx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Reg_Tx.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg_Tx.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Reg_Tx.Location = New System.Drawing.Point(443, 324)
        Me.lbl_Reg_Tx.Name = "lbl_Reg_Tx"
        Me.lbl_Reg_Tx.Size = New System.Drawing.Size(10, 21)
        Me.lbl_Reg_Tx.TabIndex = 656
        Me.lbl_Reg_Tx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Reg_Tx.Visible = False
        '
        'lbl_Prov_Tx
        '
        Me.lbl_Prov_Tx.BackColor = System.Drawing.Color.White
        Me.lbl_Prov_Tx.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Prov_Tx.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prov_Tx.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Prov_Tx.Location = New System.Drawing.Point(427, 324)
        Me.lbl_Prov_Tx.Name = "lbl_Prov_Tx"
        Me.lbl_Prov_Tx.Size = New System.Drawing.Size(10, 21)
        Me.lbl_Prov_Tx.TabIndex = 655
        Me.lbl_Prov_Tx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Prov_Tx.Visible = False
        '
        'btn_Rst
        '
        Me.btn_Rst.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Rst.Location = New System.Drawing.Point(320, 264)
        Me.btn_Rst.Name = "btn_Rst"
        Me.btn_Rst.Size = New System.Drawing.Size(50, 22)
        Me.btn_Rst.TabIndex = 5
        Me.btn_Rst.Text = "Rst"
        Me.btn_Rst.UseVisualStyleBackColor = True
        '
        'btn_Mode
        '
        Me.btn_Mode.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mode.Location = New System.Drawing.Point(390, 264)
        Me.btn_Mode.Name = "btn_Mode"
        Me.btn_Mode.Size = New System.Drawing.Size(50, 22)
        Me.btn_Mode.TabIndex = 6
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
        Me.Label12.TabIndex = 646
        Me.Label12.Text = "Band"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.lbl_Band.TabIndex = 645
        Me.lbl_Band.Text = "11"
        Me.lbl_Band.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lbl_Data.TabIndex = 643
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
        Me.lbl_Gen.TabIndex = 640
        Me.lbl_Gen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.pan_Time.Location = New System.Drawing.Point(492, 261)
        Me.pan_Time.Name = "pan_Time"
        Me.pan_Time.Size = New System.Drawing.Size(130, 119)
        Me.pan_Time.TabIndex = 639
        Me.pan_Time.Visible = False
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
        'lbl_mlog
        '
        Me.lbl_mlog.AutoSize = True
        Me.lbl_mlog.BackColor = System.Drawing.Color.Transparent
        Me.lbl_mlog.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_mlog.Location = New System.Drawing.Point(282, 353)
        Me.lbl_mlog.Name = "lbl_mlog"
        Me.lbl_mlog.Size = New System.Drawing.Size(46, 16)
        Me.lbl_mlog.TabIndex = 661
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
        Me.lbl_K_Log.TabIndex = 660
        Me.lbl_K_Log.Text = "F10"
        Me.lbl_K_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_K_Log.Visible = False
        '
        'lbl_Avvi
        '
        Me.lbl_Avvi.BackColor = System.Drawing.Color.White
        Me.lbl_Avvi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avvi.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avvi.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avvi.Location = New System.Drawing.Point(9, 196)
        Me.lbl_Avvi.Name = "lbl_Avvi"
        Me.lbl_Avvi.Size = New System.Drawing.Size(613, 65)
        Me.lbl_Avvi.TabIndex = 621
        Me.lbl_Avvi.Text = "Avvisi"
        Me.lbl_Avvi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Avvi.Visible = False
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
        Me.lbl_Mode.TabIndex = 650
        Me.lbl_Mode.Text = "Ssb"
        Me.lbl_Mode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lbl_Prog_Mod.TabIndex = 657
        Me.lbl_Prog_Mod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Prog_Mod.Visible = False
        '
        'lbl_Op
        '
        Me.lbl_Op.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Op.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Op.Location = New System.Drawing.Point(121, 270)
        Me.lbl_Op.Name = "lbl_Op"
        Me.lbl_Op.Size = New System.Drawing.Size(154, 15)
        Me.lbl_Op.TabIndex = 637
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
        Me.lbl_Fin.TabIndex = 659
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
        Me.Label9.TabIndex = 642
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
        Me.btn_Cambia_Data.TabIndex = 7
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
        Me.Label1.TabIndex = 641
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
        Me.cmb_S.TabIndex = 13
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
        Me.cmb_R.TabIndex = 12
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
        Me.lbl_Title.TabIndex = 624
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
        Me.lbl_Call_M.TabIndex = 658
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
        Me.lbl_Rs.TabIndex = 654
        Me.lbl_Rs.Text = "59"
        Me.lbl_Rs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lbl_Prog_I.TabIndex = 647
        Me.lbl_Prog_I.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb_Mode
        '
        Me.cmb_Mode.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Mode.ForeColor = System.Drawing.Color.Red
        Me.cmb_Mode.FormattingEnabled = True
        Me.cmb_Mode.Location = New System.Drawing.Point(389, 287)
        Me.cmb_Mode.Name = "cmb_Mode"
        Me.cmb_Mode.Size = New System.Drawing.Size(51, 24)
        Me.cmb_Mode.TabIndex = 14
        Me.cmb_Mode.Visible = False
        '
        'txt_Prefix
        '
        Me.txt_Prefix.ContextMenuStrip = Me.cms_Lo
        Me.txt_Prefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Prefix.ForeColor = System.Drawing.Color.Blue
        Me.txt_Prefix.Location = New System.Drawing.Point(10, 384)
        Me.txt_Prefix.Name = "txt_Prefix"
        Me.txt_Prefix.Size = New System.Drawing.Size(64, 22)
        Me.txt_Prefix.TabIndex = 0
        Me.txt_Prefix.Text = "1"
        Me.txt_Prefix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Club
        '
        Me.txt_Club.ContextMenuStrip = Me.cms_Lo
        Me.txt_Club.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Club.ForeColor = System.Drawing.Color.Blue
        Me.txt_Club.Location = New System.Drawing.Point(80, 384)
        Me.txt_Club.Name = "txt_Club"
        Me.txt_Club.Size = New System.Drawing.Size(48, 22)
        Me.txt_Club.TabIndex = 1
        Me.txt_Club.Text = "AT"
        Me.txt_Club.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Tim
        '
        Me.lbl_Tim.BackColor = System.Drawing.Color.White
        Me.lbl_Tim.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Tim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tim.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tim.Location = New System.Drawing.Point(455, 325)
        Me.lbl_Tim.Name = "lbl_Tim"
        Me.lbl_Tim.Size = New System.Drawing.Size(15, 21)
        Me.lbl_Tim.TabIndex = 667
        Me.lbl_Tim.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Tim.Visible = False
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
        Me.lbl_Cont.TabIndex = 669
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
        Me.lbl_Zon.TabIndex = 668
        Me.lbl_Zon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Zon.Visible = False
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
        Me.lbl_Co_Des.TabIndex = 670
        Me.lbl_Co_Des.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Co_Des.Visible = False
        '
        'Lbl_Scc
        '
        Me.Lbl_Scc.BackColor = System.Drawing.Color.White
        Me.Lbl_Scc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Scc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Scc.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Scc.Location = New System.Drawing.Point(290, 330)
        Me.Lbl_Scc.Name = "Lbl_Scc"
        Me.Lbl_Scc.Size = New System.Drawing.Size(38, 21)
        Me.Lbl_Scc.TabIndex = 671
        Me.Lbl_Scc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(290, 313)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 16)
        Me.Label10.TabIndex = 672
        Me.Label10.Text = "Point"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm_Log_Ita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 439)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_Prog_R)
        Me.Controls.Add(Me.lbl_Prog_Mod)
        Me.Controls.Add(Me.Lbl_Scc)
        Me.Controls.Add(Me.pan_Time)
        Me.Controls.Add(Me.lbl_Co_Des)
        Me.Controls.Add(Me.lbl_Cont)
        Me.Controls.Add(Me.lbl_Zon)
        Me.Controls.Add(Me.lbl_Tim)
        Me.Controls.Add(Me.txt_Club)
        Me.Controls.Add(Me.txt_Prefix)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_Unit)
        Me.Controls.Add(Me.lbl_Log)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.sts_Log)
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
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_Coun_L)
        Me.Controls.Add(Me.lbl_Reg_Tx)
        Me.Controls.Add(Me.lbl_Prov_Tx)
        Me.Controls.Add(Me.btn_Rst)
        Me.Controls.Add(Me.btn_Mode)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lbl_Band)
        Me.Controls.Add(Me.lbl_Data)
        Me.Controls.Add(Me.lbl_Gen)
        Me.Controls.Add(Me.lbl_mlog)
        Me.Controls.Add(Me.lbl_K_Log)
        Me.Controls.Add(Me.lbl_Avvi)
        Me.Controls.Add(Me.lbl_Op)
        Me.Controls.Add(Me.lbl_Fin)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.btn_Cambia_Data)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmb_S)
        Me.Controls.Add(Me.cmb_R)
        Me.Controls.Add(Me.lbl_Title)
        Me.Controls.Add(Me.lbl_Call_M)
        Me.Controls.Add(Me.lbl_Rs)
        Me.Controls.Add(Me.cmb_Mode)
        Me.Controls.Add(Me.dgv_Log)
        Me.Controls.Add(Me.lbl_Prg)
        Me.Controls.Add(Me.lbl_Mode)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.lbl_Prog_I)
        Me.Controls.Add(Me.btn_Mod)
        Me.Controls.Add(Me.btn_Sav)
        Me.Controls.Add(Me.btn_Inserim)
        Me.Controls.Add(Me.btn_Agg)
        Me.Controls.Add(Me.btn_Del)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_Log_Ita"
        Me.Text = "frm_Log_Ita"
        Me.TopMost = True
        Me.sts_Log.ResumeLayout(False)
        Me.sts_Log.PerformLayout()
        CType(Me.pcb_Vol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Static, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Log, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Coll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.pan_Time.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
