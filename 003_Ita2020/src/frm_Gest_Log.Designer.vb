<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Gest_Log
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Gest_Log))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_Cou_Rtx = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lbl_Prtx = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_Cm2 = New System.Windows.Forms.Label()
        Me.lbl_M2 = New System.Windows.Forms.Label()
        Me.lbl_Cm1 = New System.Windows.Forms.Label()
        Me.lbl_M1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_P = New System.Windows.Forms.Label()
        Me.lbl_Prog = New System.Windows.Forms.Label()
        Me.lbl_Score = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Oper = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl_Id_Log = New System.Windows.Forms.Label()
        Me.lbl_02 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl_03 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_01 = New System.Windows.Forms.Label()
        Me.lbl_Cart = New System.Windows.Forms.Label()
        Me.lbl_Tip_Clas = New System.Windows.Forms.Label()
        Me.btn_Sel = New System.Windows.Forms.Button()
        Me.lbl_Cd = New System.Windows.Forms.Label()
        Me.lbl_C = New System.Windows.Forms.Label()
        Me.lbl_Gd = New System.Windows.Forms.Label()
        Me.lbl_G = New System.Windows.Forms.Label()
        Me.lbl_Vd = New System.Windows.Forms.Label()
        Me.lbl_V = New System.Windows.Forms.Label()
        Me.lbl_Avv = New System.Windows.Forms.Label()
        Me.lbl_Cal = New System.Windows.Forms.Label()
        Me.lbl_Num_L = New System.Windows.Forms.Label()
        Me.lbl_N_Log = New System.Windows.Forms.Label()
        Me.lbl_Titol = New System.Windows.Forms.Label()
        Me.dgv_Log = New System.Windows.Forms.DataGridView()
        Me.btn_Uscit = New System.Windows.Forms.Button()
        Me.btn_Clear = New System.Windows.Forms.Button()
        Me.btn_Mod = New System.Windows.Forms.Button()
        Me.btn_empty = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        CType(Me.dgv_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(481, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 657
        Me.Label7.Text = "Country Rtx"
        Me.Label7.Visible = False
        '
        'lbl_Cou_Rtx
        '
        Me.lbl_Cou_Rtx.BackColor = System.Drawing.Color.White
        Me.lbl_Cou_Rtx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Cou_Rtx.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cou_Rtx.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Cou_Rtx.Location = New System.Drawing.Point(444, 277)
        Me.lbl_Cou_Rtx.Name = "lbl_Cou_Rtx"
        Me.lbl_Cou_Rtx.Size = New System.Drawing.Size(129, 23)
        Me.lbl_Cou_Rtx.TabIndex = 656
        Me.lbl_Cou_Rtx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(401, 264)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 655
        Me.Label9.Text = "P. Rtx"
        '
        'lbl_Prtx
        '
        Me.lbl_Prtx.BackColor = System.Drawing.Color.White
        Me.lbl_Prtx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Prtx.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prtx.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Prtx.Location = New System.Drawing.Point(404, 277)
        Me.lbl_Prtx.Name = "lbl_Prtx"
        Me.lbl_Prtx.Size = New System.Drawing.Size(36, 23)
        Me.lbl_Prtx.TabIndex = 654
        Me.lbl_Prtx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(29, 338)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 15)
        Me.Label4.TabIndex = 653
        Me.Label4.Text = "Inviato"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Salmon
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(8, 334)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 18)
        Me.Label6.TabIndex = 652
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Cm2
        '
        Me.lbl_Cm2.AutoSize = True
        Me.lbl_Cm2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cm2.Location = New System.Drawing.Point(221, 264)
        Me.lbl_Cm2.Name = "lbl_Cm2"
        Me.lbl_Cm2.Size = New System.Drawing.Size(49, 13)
        Me.lbl_Cm2.TabIndex = 651
        Me.lbl_Cm2.Text = "Call M2"
        Me.lbl_Cm2.Visible = False
        '
        'lbl_M2
        '
        Me.lbl_M2.BackColor = System.Drawing.Color.White
        Me.lbl_M2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_M2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_M2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_M2.Location = New System.Drawing.Point(200, 277)
        Me.lbl_M2.Name = "lbl_M2"
        Me.lbl_M2.Size = New System.Drawing.Size(80, 23)
        Me.lbl_M2.TabIndex = 650
        Me.lbl_M2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_M2.Visible = False
        '
        'lbl_Cm1
        '
        Me.lbl_Cm1.AutoSize = True
        Me.lbl_Cm1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cm1.Location = New System.Drawing.Point(137, 264)
        Me.lbl_Cm1.Name = "lbl_Cm1"
        Me.lbl_Cm1.Size = New System.Drawing.Size(49, 13)
        Me.lbl_Cm1.TabIndex = 649
        Me.lbl_Cm1.Text = "Call M1"
        Me.lbl_Cm1.Visible = False
        '
        'lbl_M1
        '
        Me.lbl_M1.BackColor = System.Drawing.Color.White
        Me.lbl_M1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_M1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_M1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_M1.Location = New System.Drawing.Point(114, 277)
        Me.lbl_M1.Name = "lbl_M1"
        Me.lbl_M1.Size = New System.Drawing.Size(80, 23)
        Me.lbl_M1.TabIndex = 648
        Me.lbl_M1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_M1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(19, 264)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 647
        Me.Label2.Text = "Score"
        '
        'lbl_P
        '
        Me.lbl_P.AutoSize = True
        Me.lbl_P.BackColor = System.Drawing.Color.Transparent
        Me.lbl_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_P.Location = New System.Drawing.Point(76, 264)
        Me.lbl_P.Name = "lbl_P"
        Me.lbl_P.Size = New System.Drawing.Size(37, 13)
        Me.lbl_P.TabIndex = 646
        Me.lbl_P.Text = "Prog."
        '
        'lbl_Prog
        '
        Me.lbl_Prog.BackColor = System.Drawing.Color.White
        Me.lbl_Prog.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Prog.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prog.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Prog.Location = New System.Drawing.Point(73, 277)
        Me.lbl_Prog.Name = "lbl_Prog"
        Me.lbl_Prog.Size = New System.Drawing.Size(36, 23)
        Me.lbl_Prog.TabIndex = 645
        Me.lbl_Prog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Score
        '
        Me.lbl_Score.BackColor = System.Drawing.Color.White
        Me.lbl_Score.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Score.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Score.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Score.Location = New System.Drawing.Point(9, 277)
        Me.lbl_Score.Name = "lbl_Score"
        Me.lbl_Score.Size = New System.Drawing.Size(58, 23)
        Me.lbl_Score.TabIndex = 644
        Me.lbl_Score.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(310, 222)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 643
        Me.Label1.Text = "Operatore"
        '
        'lbl_Oper
        '
        Me.lbl_Oper.BackColor = System.Drawing.Color.White
        Me.lbl_Oper.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Oper.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Oper.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Oper.Location = New System.Drawing.Point(279, 237)
        Me.lbl_Oper.Name = "lbl_Oper"
        Me.lbl_Oper.Size = New System.Drawing.Size(123, 23)
        Me.lbl_Oper.TabIndex = 642
        Me.lbl_Oper.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(538, 222)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(43, 13)
        Me.Label10.TabIndex = 640
        Me.Label10.Text = "Id Log"
        '
        'lbl_Id_Log
        '
        Me.lbl_Id_Log.BackColor = System.Drawing.Color.White
        Me.lbl_Id_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Id_Log.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Id_Log.ForeColor = System.Drawing.Color.Red
        Me.lbl_Id_Log.Location = New System.Drawing.Point(547, 237)
        Me.lbl_Id_Log.Name = "lbl_Id_Log"
        Me.lbl_Id_Log.Size = New System.Drawing.Size(25, 23)
        Me.lbl_Id_Log.TabIndex = 639
        Me.lbl_Id_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_02
        '
        Me.lbl_02.AutoSize = True
        Me.lbl_02.BackColor = System.Drawing.Color.Transparent
        Me.lbl_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_02.Location = New System.Drawing.Point(408, 222)
        Me.lbl_02.Name = "lbl_02"
        Me.lbl_02.Size = New System.Drawing.Size(61, 13)
        Me.lbl_02.TabIndex = 638
        Me.lbl_02.Text = "Classifica"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 637
        Me.Label5.Text = "n L."
        '
        'lbl_03
        '
        Me.lbl_03.AutoSize = True
        Me.lbl_03.BackColor = System.Drawing.Color.Transparent
        Me.lbl_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_03.Location = New System.Drawing.Point(487, 222)
        Me.lbl_03.Name = "lbl_03"
        Me.lbl_03.Size = New System.Drawing.Size(28, 13)
        Me.lbl_03.TabIndex = 636
        Me.lbl_03.Text = "Log"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(221, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 635
        Me.Label3.Text = "Call"
        '
        'lbl_01
        '
        Me.lbl_01.AutoSize = True
        Me.lbl_01.BackColor = System.Drawing.Color.Transparent
        Me.lbl_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_01.Location = New System.Drawing.Point(76, 222)
        Me.lbl_01.Name = "lbl_01"
        Me.lbl_01.Size = New System.Drawing.Size(85, 13)
        Me.lbl_01.TabIndex = 634
        Me.lbl_01.Text = "Nome del Log"
        '
        'lbl_Cart
        '
        Me.lbl_Cart.BackColor = System.Drawing.Color.White
        Me.lbl_Cart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Cart.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cart.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Cart.Location = New System.Drawing.Point(472, 237)
        Me.lbl_Cart.Name = "lbl_Cart"
        Me.lbl_Cart.Size = New System.Drawing.Size(58, 23)
        Me.lbl_Cart.TabIndex = 633
        Me.lbl_Cart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Tip_Clas
        '
        Me.lbl_Tip_Clas.BackColor = System.Drawing.Color.White
        Me.lbl_Tip_Clas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Tip_Clas.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tip_Clas.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tip_Clas.Location = New System.Drawing.Point(408, 237)
        Me.lbl_Tip_Clas.Name = "lbl_Tip_Clas"
        Me.lbl_Tip_Clas.Size = New System.Drawing.Size(58, 23)
        Me.lbl_Tip_Clas.TabIndex = 631
        Me.lbl_Tip_Clas.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Sel
        '
        Me.btn_Sel.BackColor = System.Drawing.Color.White
        Me.btn_Sel.Enabled = False
        Me.btn_Sel.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sel.Location = New System.Drawing.Point(348, 306)
        Me.btn_Sel.Name = "btn_Sel"
        Me.btn_Sel.Size = New System.Drawing.Size(54, 54)
        Me.btn_Sel.TabIndex = 630
        Me.btn_Sel.Text = "Select"
        Me.btn_Sel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sel.UseVisualStyleBackColor = False
        '
        'lbl_Cd
        '
        Me.lbl_Cd.AutoSize = True
        Me.lbl_Cd.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cd.Location = New System.Drawing.Point(111, 311)
        Me.lbl_Cd.Name = "lbl_Cd"
        Me.lbl_Cd.Size = New System.Drawing.Size(57, 15)
        Me.lbl_Cd.TabIndex = 629
        Me.lbl_Cd.Text = "Abbinato"
        '
        'lbl_C
        '
        Me.lbl_C.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_C.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_C.ForeColor = System.Drawing.Color.Black
        Me.lbl_C.Location = New System.Drawing.Point(90, 309)
        Me.lbl_C.Name = "lbl_C"
        Me.lbl_C.Size = New System.Drawing.Size(18, 18)
        Me.lbl_C.TabIndex = 628
        Me.lbl_C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Gd
        '
        Me.lbl_Gd.AutoSize = True
        Me.lbl_Gd.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Gd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Gd.Location = New System.Drawing.Point(111, 338)
        Me.lbl_Gd.Name = "lbl_Gd"
        Me.lbl_Gd.Size = New System.Drawing.Size(60, 15)
        Me.lbl_Gd.TabIndex = 627
        Me.lbl_Gd.Text = "Annullato"
        '
        'lbl_G
        '
        Me.lbl_G.BackColor = System.Drawing.Color.Yellow
        Me.lbl_G.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_G.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_G.ForeColor = System.Drawing.Color.Red
        Me.lbl_G.Location = New System.Drawing.Point(90, 336)
        Me.lbl_G.Name = "lbl_G"
        Me.lbl_G.Size = New System.Drawing.Size(18, 18)
        Me.lbl_G.TabIndex = 626
        Me.lbl_G.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Vd
        '
        Me.lbl_Vd.AutoSize = True
        Me.lbl_Vd.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Vd.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Vd.Location = New System.Drawing.Point(29, 311)
        Me.lbl_Vd.Name = "lbl_Vd"
        Me.lbl_Vd.Size = New System.Drawing.Size(41, 15)
        Me.lbl_Vd.TabIndex = 625
        Me.lbl_Vd.Text = "In uso"
        '
        'lbl_V
        '
        Me.lbl_V.BackColor = System.Drawing.Color.Lime
        Me.lbl_V.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_V.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_V.ForeColor = System.Drawing.Color.Red
        Me.lbl_V.Location = New System.Drawing.Point(8, 307)
        Me.lbl_V.Name = "lbl_V"
        Me.lbl_V.Size = New System.Drawing.Size(18, 18)
        Me.lbl_V.TabIndex = 624
        Me.lbl_V.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Avv
        '
        Me.lbl_Avv.BackColor = System.Drawing.Color.White
        Me.lbl_Avv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avv.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv.Location = New System.Drawing.Point(9, 163)
        Me.lbl_Avv.Name = "lbl_Avv"
        Me.lbl_Avv.Size = New System.Drawing.Size(563, 53)
        Me.lbl_Avv.TabIndex = 623
        Me.lbl_Avv.Text = "Avvisi"
        Me.lbl_Avv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Avv.Visible = False
        '
        'lbl_Cal
        '
        Me.lbl_Cal.BackColor = System.Drawing.Color.White
        Me.lbl_Cal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Cal.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cal.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Cal.Location = New System.Drawing.Point(193, 237)
        Me.lbl_Cal.Name = "lbl_Cal"
        Me.lbl_Cal.Size = New System.Drawing.Size(80, 23)
        Me.lbl_Cal.TabIndex = 622
        Me.lbl_Cal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Num_L
        '
        Me.lbl_Num_L.BackColor = System.Drawing.Color.White
        Me.lbl_Num_L.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Num_L.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num_L.ForeColor = System.Drawing.Color.Red
        Me.lbl_Num_L.Location = New System.Drawing.Point(9, 237)
        Me.lbl_Num_L.Name = "lbl_Num_L"
        Me.lbl_Num_L.Size = New System.Drawing.Size(25, 23)
        Me.lbl_Num_L.TabIndex = 621
        Me.lbl_Num_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_N_Log
        '
        Me.lbl_N_Log.BackColor = System.Drawing.Color.White
        Me.lbl_N_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_N_Log.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_N_Log.ForeColor = System.Drawing.Color.Blue
        Me.lbl_N_Log.Location = New System.Drawing.Point(42, 237)
        Me.lbl_N_Log.Name = "lbl_N_Log"
        Me.lbl_N_Log.Size = New System.Drawing.Size(145, 23)
        Me.lbl_N_Log.TabIndex = 620
        Me.lbl_N_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Titol
        '
        Me.lbl_Titol.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Titol.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Titol.ForeColor = System.Drawing.Color.Red
        Me.lbl_Titol.Location = New System.Drawing.Point(9, 2)
        Me.lbl_Titol.Name = "lbl_Titol"
        Me.lbl_Titol.Size = New System.Drawing.Size(563, 47)
        Me.lbl_Titol.TabIndex = 618
        Me.lbl_Titol.Text = "Gestione Log"
        Me.lbl_Titol.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'dgv_Log
        '
        Me.dgv_Log.AllowUserToAddRows = False
        Me.dgv_Log.AllowUserToDeleteRows = False
        Me.dgv_Log.AllowUserToResizeColumns = False
        Me.dgv_Log.AllowUserToResizeRows = False
        Me.dgv_Log.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv_Log.Location = New System.Drawing.Point(9, 52)
        Me.dgv_Log.MultiSelect = False
        Me.dgv_Log.Name = "dgv_Log"
        Me.dgv_Log.ReadOnly = True
        Me.dgv_Log.RowHeadersWidth = 25
        Me.dgv_Log.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv_Log.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Log.Size = New System.Drawing.Size(563, 164)
        Me.dgv_Log.TabIndex = 617
        '
        'btn_Uscit
        '
        Me.btn_Uscit.BackColor = System.Drawing.Color.White
        Me.btn_Uscit.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Uscit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Uscit.Location = New System.Drawing.Point(518, 306)
        Me.btn_Uscit.Name = "btn_Uscit"
        Me.btn_Uscit.Size = New System.Drawing.Size(54, 54)
        Me.btn_Uscit.TabIndex = 616
        Me.btn_Uscit.Text = "Exit"
        Me.btn_Uscit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Uscit.UseVisualStyleBackColor = False
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.White
        Me.btn_Clear.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear.Location = New System.Drawing.Point(404, 306)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(54, 54)
        Me.btn_Clear.TabIndex = 615
        Me.btn_Clear.Text = "Clear"
        Me.btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear.UseVisualStyleBackColor = False
        '
        'btn_Mod
        '
        Me.btn_Mod.BackColor = System.Drawing.Color.White
        Me.btn_Mod.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mod.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Mod.Location = New System.Drawing.Point(460, 306)
        Me.btn_Mod.Name = "btn_Mod"
        Me.btn_Mod.Size = New System.Drawing.Size(54, 54)
        Me.btn_Mod.TabIndex = 619
        Me.btn_Mod.Text = "Modif."
        Me.btn_Mod.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Mod.UseVisualStyleBackColor = False
        '
        'btn_empty
        '
        Me.btn_empty.BackColor = System.Drawing.Color.White
        Me.btn_empty.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_empty.Image = CType(resources.GetObject("btn_empty.Image"), System.Drawing.Image)
        Me.btn_empty.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_empty.Location = New System.Drawing.Point(460, 306)
        Me.btn_empty.Name = "btn_empty"
        Me.btn_empty.Size = New System.Drawing.Size(54, 54)
        Me.btn_empty.TabIndex = 632
        Me.btn_empty.Text = "Vuota"
        Me.btn_empty.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_empty.UseVisualStyleBackColor = False
        Me.btn_empty.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(214, 311)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 15)
        Me.Label8.TabIndex = 659
        Me.Label8.Text = "Check Log"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Orange
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(193, 309)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 18)
        Me.Label11.TabIndex = 658
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Gest_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(584, 363)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbl_Cou_Rtx)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_Prtx)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_Cm2)
        Me.Controls.Add(Me.lbl_M2)
        Me.Controls.Add(Me.lbl_Cm1)
        Me.Controls.Add(Me.lbl_M1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_P)
        Me.Controls.Add(Me.lbl_Prog)
        Me.Controls.Add(Me.lbl_Score)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Oper)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lbl_Id_Log)
        Me.Controls.Add(Me.lbl_02)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbl_03)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_01)
        Me.Controls.Add(Me.lbl_Cart)
        Me.Controls.Add(Me.lbl_Tip_Clas)
        Me.Controls.Add(Me.lbl_Cd)
        Me.Controls.Add(Me.lbl_C)
        Me.Controls.Add(Me.lbl_Gd)
        Me.Controls.Add(Me.lbl_G)
        Me.Controls.Add(Me.lbl_Vd)
        Me.Controls.Add(Me.lbl_V)
        Me.Controls.Add(Me.lbl_Avv)
        Me.Controls.Add(Me.lbl_Cal)
        Me.Controls.Add(Me.lbl_Num_L)
        Me.Controls.Add(Me.lbl_N_Log)
        Me.Controls.Add(Me.lbl_Titol)
        Me.Controls.Add(Me.dgv_Log)
        Me.Controls.Add(Me.btn_Uscit)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.btn_Sel)
        Me.Controls.Add(Me.btn_Mod)
        Me.Controls.Add(Me.btn_empty)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_Gest_Log"
        Me.Text = "Gestione Log"
        Me.TopMost = True
        CType(Me.dgv_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Cou_Rtx As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Prtx As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Cm2 As System.Windows.Forms.Label
    Friend WithEvents lbl_M2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Cm1 As System.Windows.Forms.Label
    Friend WithEvents lbl_M1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl_P As System.Windows.Forms.Label
    Friend WithEvents lbl_Prog As System.Windows.Forms.Label
    Friend WithEvents lbl_Score As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Oper As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_Id_Log As System.Windows.Forms.Label
    Friend WithEvents lbl_02 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_03 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_Cart As System.Windows.Forms.Label
    Friend WithEvents lbl_Tip_Clas As System.Windows.Forms.Label
    Friend WithEvents btn_Sel As System.Windows.Forms.Button
    Friend WithEvents lbl_Cd As System.Windows.Forms.Label
    Friend WithEvents lbl_C As System.Windows.Forms.Label
    Friend WithEvents lbl_Gd As System.Windows.Forms.Label
    Friend WithEvents lbl_G As System.Windows.Forms.Label
    Friend WithEvents lbl_Vd As System.Windows.Forms.Label
    Friend WithEvents lbl_V As System.Windows.Forms.Label
    Friend WithEvents lbl_Avv As System.Windows.Forms.Label
    Friend WithEvents lbl_Cal As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_L As System.Windows.Forms.Label
    Friend WithEvents lbl_N_Log As System.Windows.Forms.Label
    Friend WithEvents lbl_Titol As System.Windows.Forms.Label
    Friend WithEvents dgv_Log As System.Windows.Forms.DataGridView
    Friend WithEvents btn_Uscit As System.Windows.Forms.Button
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    Friend WithEvents btn_Mod As System.Windows.Forms.Button
    Friend WithEvents btn_empty As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
