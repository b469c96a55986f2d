<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Log_Modif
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Log_Modif))
        Me.lbl_Country_Rtx = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.lbl_Pref_Rtx = New System.Windows.Forms.Label
        Me.lbl_Ann = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.lbl_Log_Use = New System.Windows.Forms.Label
        Me.lbl_M2 = New System.Windows.Forms.Label
        Me.lbl_Mc2 = New System.Windows.Forms.Label
        Me.lbl_M1 = New System.Windows.Forms.Label
        Me.lbl_Mc1 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lbl_Stm = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbl_Abb_M = New System.Windows.Forms.Label
        Me.lbl_OLd = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbl_Tip_Clas = New System.Windows.Forms.Label
        Me.btn_Empty = New System.Windows.Forms.Button
        Me.lbl_02 = New System.Windows.Forms.Label
        Me.lbl_Anno = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lbl_Cart_M = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbl_Prg = New System.Windows.Forms.Label
        Me.lbl_03 = New System.Windows.Forms.Label
        Me.chb_Cart = New System.Windows.Forms.CheckBox
        Me.lbl_Id_Log = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lbl_Score_M = New System.Windows.Forms.Label
        Me.lbl_Call_M = New System.Windows.Forms.Label
        Me.lbl_Ope_M = New System.Windows.Forms.Label
        Me.lbl_04 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lbl_Qso = New System.Windows.Forms.Label
        Me.lbl_Num_Log = New System.Windows.Forms.Label
        Me.lbl_N_Log = New System.Windows.Forms.Label
        Me.lbl_01 = New System.Windows.Forms.Label
        Me.lbl_Avv_Lm = New System.Windows.Forms.Label
        Me.lbl_Tit_Mod_L = New System.Windows.Forms.Label
        Me.btn_Ann = New System.Windows.Forms.Button
        Me.btn_Del = New System.Windows.Forms.Button
        Me.btn_Uscit = New System.Windows.Forms.Button
        Me.btn_Clear = New System.Windows.Forms.Button
        Me.btn_Sav = New System.Windows.Forms.Button
        Me.Chb_CheckL = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Lbl_Check = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl_Country_Rtx
        '
        Me.lbl_Country_Rtx.BackColor = System.Drawing.Color.White
        Me.lbl_Country_Rtx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Country_Rtx.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Country_Rtx.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Country_Rtx.Location = New System.Drawing.Point(397, 184)
        Me.lbl_Country_Rtx.Name = "lbl_Country_Rtx"
        Me.lbl_Country_Rtx.Size = New System.Drawing.Size(131, 24)
        Me.lbl_Country_Rtx.TabIndex = 667
        Me.lbl_Country_Rtx.Text = "x"
        Me.lbl_Country_Rtx.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(430, 170)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 13)
        Me.Label12.TabIndex = 666
        Me.Label12.Text = "Country rtx"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(347, 170)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 665
        Me.Label13.Text = "Pref.rtx"
        '
        'lbl_Pref_Rtx
        '
        Me.lbl_Pref_Rtx.BackColor = System.Drawing.Color.White
        Me.lbl_Pref_Rtx.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Pref_Rtx.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pref_Rtx.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Pref_Rtx.Location = New System.Drawing.Point(355, 184)
        Me.lbl_Pref_Rtx.Name = "lbl_Pref_Rtx"
        Me.lbl_Pref_Rtx.Size = New System.Drawing.Size(33, 24)
        Me.lbl_Pref_Rtx.TabIndex = 664
        Me.lbl_Pref_Rtx.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Ann
        '
        Me.lbl_Ann.BackColor = System.Drawing.Color.White
        Me.lbl_Ann.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ann.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ann.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Ann.Location = New System.Drawing.Point(150, 321)
        Me.lbl_Ann.Name = "lbl_Ann"
        Me.lbl_Ann.Size = New System.Drawing.Size(14, 24)
        Me.lbl_Ann.TabIndex = 663
        Me.lbl_Ann.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Ann.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(277, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 13)
        Me.Label10.TabIndex = 662
        Me.Label10.Text = "Log in Uso"
        '
        'lbl_Log_Use
        '
        Me.lbl_Log_Use.BackColor = System.Drawing.Color.White
        Me.lbl_Log_Use.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Log_Use.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Log_Use.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Log_Use.Location = New System.Drawing.Point(297, 182)
        Me.lbl_Log_Use.Name = "lbl_Log_Use"
        Me.lbl_Log_Use.Size = New System.Drawing.Size(26, 24)
        Me.lbl_Log_Use.TabIndex = 661
        Me.lbl_Log_Use.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_M2
        '
        Me.lbl_M2.BackColor = System.Drawing.Color.White
        Me.lbl_M2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_M2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_M2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_M2.Location = New System.Drawing.Point(297, 229)
        Me.lbl_M2.Name = "lbl_M2"
        Me.lbl_M2.Size = New System.Drawing.Size(103, 22)
        Me.lbl_M2.TabIndex = 660
        Me.lbl_M2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Mc2
        '
        Me.lbl_Mc2.AutoSize = True
        Me.lbl_Mc2.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Mc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mc2.Location = New System.Drawing.Point(330, 213)
        Me.lbl_Mc2.Name = "lbl_Mc2"
        Me.lbl_Mc2.Size = New System.Drawing.Size(49, 13)
        Me.lbl_Mc2.TabIndex = 659
        Me.lbl_Mc2.Text = "Call M2"
        '
        'lbl_M1
        '
        Me.lbl_M1.BackColor = System.Drawing.Color.White
        Me.lbl_M1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_M1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_M1.ForeColor = System.Drawing.Color.Blue
        Me.lbl_M1.Location = New System.Drawing.Point(176, 229)
        Me.lbl_M1.Name = "lbl_M1"
        Me.lbl_M1.Size = New System.Drawing.Size(103, 22)
        Me.lbl_M1.TabIndex = 658
        Me.lbl_M1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Mc1
        '
        Me.lbl_Mc1.AutoSize = True
        Me.lbl_Mc1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Mc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mc1.Location = New System.Drawing.Point(209, 213)
        Me.lbl_Mc1.Name = "lbl_Mc1"
        Me.lbl_Mc1.Size = New System.Drawing.Size(49, 13)
        Me.lbl_Mc1.TabIndex = 657
        Me.lbl_Mc1.Text = "Call M1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 213)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 656
        Me.Label6.Text = "S/M"
        '
        'lbl_Stm
        '
        Me.lbl_Stm.BackColor = System.Drawing.Color.White
        Me.lbl_Stm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Stm.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Stm.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Stm.Location = New System.Drawing.Point(13, 227)
        Me.lbl_Stm.Name = "lbl_Stm"
        Me.lbl_Stm.Size = New System.Drawing.Size(26, 24)
        Me.lbl_Stm.TabIndex = 655
        Me.lbl_Stm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(406, 213)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 654
        Me.Label4.Text = "Abb."
        '
        'lbl_Abb_M
        '
        Me.lbl_Abb_M.BackColor = System.Drawing.Color.White
        Me.lbl_Abb_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Abb_M.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Abb_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Abb_M.Location = New System.Drawing.Point(409, 229)
        Me.lbl_Abb_M.Name = "lbl_Abb_M"
        Me.lbl_Abb_M.Size = New System.Drawing.Size(26, 24)
        Me.lbl_Abb_M.TabIndex = 653
        Me.lbl_Abb_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_OLd
        '
        Me.lbl_OLd.BackColor = System.Drawing.Color.White
        Me.lbl_OLd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_OLd.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_OLd.ForeColor = System.Drawing.Color.Blue
        Me.lbl_OLd.Location = New System.Drawing.Point(170, 321)
        Me.lbl_OLd.Name = "lbl_OLd"
        Me.lbl_OLd.Size = New System.Drawing.Size(16, 24)
        Me.lbl_OLd.TabIndex = 652
        Me.lbl_OLd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_OLd.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(332, 253)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 651
        Me.Label8.Text = "Cartaceo"
        '
        'lbl_Tip_Clas
        '
        Me.lbl_Tip_Clas.BackColor = System.Drawing.Color.White
        Me.lbl_Tip_Clas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Tip_Clas.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tip_Clas.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tip_Clas.Location = New System.Drawing.Point(52, 229)
        Me.lbl_Tip_Clas.Name = "lbl_Tip_Clas"
        Me.lbl_Tip_Clas.Size = New System.Drawing.Size(106, 22)
        Me.lbl_Tip_Clas.TabIndex = 650
        Me.lbl_Tip_Clas.Text = "x"
        Me.lbl_Tip_Clas.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Empty
        '
        Me.btn_Empty.BackColor = System.Drawing.Color.White
        Me.btn_Empty.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Empty.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Empty.Location = New System.Drawing.Point(307, 299)
        Me.btn_Empty.Name = "btn_Empty"
        Me.btn_Empty.Size = New System.Drawing.Size(53, 53)
        Me.btn_Empty.TabIndex = 649
        Me.btn_Empty.Text = "Vuota"
        Me.btn_Empty.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Empty.UseVisualStyleBackColor = False
        '
        'lbl_02
        '
        Me.lbl_02.AutoSize = True
        Me.lbl_02.BackColor = System.Drawing.Color.Transparent
        Me.lbl_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_02.Location = New System.Drawing.Point(485, 213)
        Me.lbl_02.Name = "lbl_02"
        Me.lbl_02.Size = New System.Drawing.Size(36, 13)
        Me.lbl_02.TabIndex = 648
        Me.lbl_02.Text = "Anno"
        '
        'lbl_Anno
        '
        Me.lbl_Anno.BackColor = System.Drawing.Color.White
        Me.lbl_Anno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Anno.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Anno.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Anno.Location = New System.Drawing.Point(473, 229)
        Me.lbl_Anno.Name = "lbl_Anno"
        Me.lbl_Anno.Size = New System.Drawing.Size(55, 22)
        Me.lbl_Anno.TabIndex = 647
        Me.lbl_Anno.Text = "0"
        Me.lbl_Anno.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(485, 129)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 646
        Me.Label9.Text = "Id Log"
        '
        'lbl_Cart_M
        '
        Me.lbl_Cart_M.BackColor = System.Drawing.Color.White
        Me.lbl_Cart_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Cart_M.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cart_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Cart_M.Location = New System.Drawing.Point(350, 268)
        Me.lbl_Cart_M.Name = "lbl_Cart_M"
        Me.lbl_Cart_M.Size = New System.Drawing.Size(26, 24)
        Me.lbl_Cart_M.TabIndex = 645
        Me.lbl_Cart_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(444, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 644
        Me.Label7.Text = "Prog."
        '
        'lbl_Prg
        '
        Me.lbl_Prg.BackColor = System.Drawing.Color.White
        Me.lbl_Prg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Prg.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prg.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Prg.Location = New System.Drawing.Point(441, 143)
        Me.lbl_Prg.Name = "lbl_Prg"
        Me.lbl_Prg.Size = New System.Drawing.Size(41, 24)
        Me.lbl_Prg.TabIndex = 641
        Me.lbl_Prg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_03
        '
        Me.lbl_03.BackColor = System.Drawing.Color.Transparent
        Me.lbl_03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_03.Location = New System.Drawing.Point(51, 213)
        Me.lbl_03.Name = "lbl_03"
        Me.lbl_03.Size = New System.Drawing.Size(107, 16)
        Me.lbl_03.TabIndex = 643
        Me.lbl_03.Text = "Tipo Classifica"
        Me.lbl_03.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chb_Cart
        '
        Me.chb_Cart.AutoSize = True
        Me.chb_Cart.BackColor = System.Drawing.Color.Transparent
        Me.chb_Cart.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_Cart.Location = New System.Drawing.Point(387, 268)
        Me.chb_Cart.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chb_Cart.Name = "chb_Cart"
        Me.chb_Cart.Size = New System.Drawing.Size(141, 18)
        Me.chb_Cart.TabIndex = 642
        Me.chb_Cart.Text = "Log Diff. o Cartaceo"
        Me.chb_Cart.UseVisualStyleBackColor = False
        '
        'lbl_Id_Log
        '
        Me.lbl_Id_Log.BackColor = System.Drawing.Color.White
        Me.lbl_Id_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Id_Log.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Id_Log.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Id_Log.Location = New System.Drawing.Point(488, 144)
        Me.lbl_Id_Log.Name = "lbl_Id_Log"
        Me.lbl_Id_Log.Size = New System.Drawing.Size(40, 22)
        Me.lbl_Id_Log.TabIndex = 640
        Me.lbl_Id_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(383, 129)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 639
        Me.Label5.Text = "Score"
        '
        'lbl_Score_M
        '
        Me.lbl_Score_M.BackColor = System.Drawing.Color.White
        Me.lbl_Score_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Score_M.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Score_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Score_M.Location = New System.Drawing.Point(370, 144)
        Me.lbl_Score_M.Name = "lbl_Score_M"
        Me.lbl_Score_M.Size = New System.Drawing.Size(63, 22)
        Me.lbl_Score_M.TabIndex = 638
        Me.lbl_Score_M.Text = "0"
        Me.lbl_Score_M.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Call_M
        '
        Me.lbl_Call_M.BackColor = System.Drawing.Color.White
        Me.lbl_Call_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Call_M.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Call_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Call_M.Location = New System.Drawing.Point(13, 184)
        Me.lbl_Call_M.Name = "lbl_Call_M"
        Me.lbl_Call_M.Size = New System.Drawing.Size(103, 22)
        Me.lbl_Call_M.TabIndex = 637
        Me.lbl_Call_M.Text = "x"
        Me.lbl_Call_M.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Ope_M
        '
        Me.lbl_Ope_M.BackColor = System.Drawing.Color.White
        Me.lbl_Ope_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Ope_M.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ope_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Ope_M.Location = New System.Drawing.Point(122, 184)
        Me.lbl_Ope_M.Name = "lbl_Ope_M"
        Me.lbl_Ope_M.Size = New System.Drawing.Size(153, 22)
        Me.lbl_Ope_M.TabIndex = 636
        Me.lbl_Ope_M.Text = "x"
        Me.lbl_Ope_M.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_04
        '
        Me.lbl_04.BackColor = System.Drawing.Color.Transparent
        Me.lbl_04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_04.Location = New System.Drawing.Point(122, 168)
        Me.lbl_04.Name = "lbl_04"
        Me.lbl_04.Size = New System.Drawing.Size(153, 13)
        Me.lbl_04.TabIndex = 635
        Me.lbl_04.Text = "Oper."
        Me.lbl_04.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(46, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 634
        Me.Label3.Text = "Call"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 633
        Me.Label2.Text = "Num. Log"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(332, 129)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 13)
        Me.Label1.TabIndex = 632
        Me.Label1.Text = "Qso"
        '
        'lbl_Qso
        '
        Me.lbl_Qso.BackColor = System.Drawing.Color.White
        Me.lbl_Qso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Qso.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qso.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Qso.Location = New System.Drawing.Point(329, 144)
        Me.lbl_Qso.Name = "lbl_Qso"
        Me.lbl_Qso.Size = New System.Drawing.Size(35, 22)
        Me.lbl_Qso.TabIndex = 631
        Me.lbl_Qso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Num_Log
        '
        Me.lbl_Num_Log.BackColor = System.Drawing.Color.White
        Me.lbl_Num_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Num_Log.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num_Log.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Num_Log.Location = New System.Drawing.Point(13, 136)
        Me.lbl_Num_Log.Name = "lbl_Num_Log"
        Me.lbl_Num_Log.Size = New System.Drawing.Size(56, 30)
        Me.lbl_Num_Log.TabIndex = 630
        Me.lbl_Num_Log.Text = "0"
        Me.lbl_Num_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_N_Log
        '
        Me.lbl_N_Log.BackColor = System.Drawing.Color.White
        Me.lbl_N_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_N_Log.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_N_Log.ForeColor = System.Drawing.Color.Blue
        Me.lbl_N_Log.Location = New System.Drawing.Point(80, 144)
        Me.lbl_N_Log.Name = "lbl_N_Log"
        Me.lbl_N_Log.Size = New System.Drawing.Size(243, 22)
        Me.lbl_N_Log.TabIndex = 629
        Me.lbl_N_Log.Text = "x"
        Me.lbl_N_Log.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_01
        '
        Me.lbl_01.BackColor = System.Drawing.Color.Transparent
        Me.lbl_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_01.Location = New System.Drawing.Point(80, 129)
        Me.lbl_01.Name = "lbl_01"
        Me.lbl_01.Size = New System.Drawing.Size(243, 15)
        Me.lbl_01.TabIndex = 626
        Me.lbl_01.Text = "Nome del Log"
        Me.lbl_01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Avv_Lm
        '
        Me.lbl_Avv_Lm.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_Lm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avv_Lm.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_Lm.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_Lm.Location = New System.Drawing.Point(13, 48)
        Me.lbl_Avv_Lm.Name = "lbl_Avv_Lm"
        Me.lbl_Avv_Lm.Size = New System.Drawing.Size(515, 75)
        Me.lbl_Avv_Lm.TabIndex = 628
        Me.lbl_Avv_Lm.Text = "Avvisi"
        Me.lbl_Avv_Lm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Tit_Mod_L
        '
        Me.lbl_Tit_Mod_L.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Mod_L.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Mod_L.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Mod_L.Location = New System.Drawing.Point(13, 3)
        Me.lbl_Tit_Mod_L.Name = "lbl_Tit_Mod_L"
        Me.lbl_Tit_Mod_L.Size = New System.Drawing.Size(515, 40)
        Me.lbl_Tit_Mod_L.TabIndex = 627
        Me.lbl_Tit_Mod_L.Text = "Modifiche Log"
        Me.lbl_Tit_Mod_L.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Ann
        '
        Me.btn_Ann.BackColor = System.Drawing.Color.White
        Me.btn_Ann.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Ann.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Ann.Location = New System.Drawing.Point(364, 299)
        Me.btn_Ann.Name = "btn_Ann"
        Me.btn_Ann.Size = New System.Drawing.Size(53, 53)
        Me.btn_Ann.TabIndex = 625
        Me.btn_Ann.Text = "Annulla"
        Me.btn_Ann.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Ann.UseVisualStyleBackColor = False
        '
        'btn_Del
        '
        Me.btn_Del.BackColor = System.Drawing.Color.White
        Me.btn_Del.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Del.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Del.Location = New System.Drawing.Point(420, 299)
        Me.btn_Del.Name = "btn_Del"
        Me.btn_Del.Size = New System.Drawing.Size(53, 53)
        Me.btn_Del.TabIndex = 624
        Me.btn_Del.Text = "Delete"
        Me.btn_Del.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Del.UseVisualStyleBackColor = False
        '
        'btn_Uscit
        '
        Me.btn_Uscit.BackColor = System.Drawing.Color.White
        Me.btn_Uscit.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Uscit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Uscit.Location = New System.Drawing.Point(476, 299)
        Me.btn_Uscit.Name = "btn_Uscit"
        Me.btn_Uscit.Size = New System.Drawing.Size(53, 53)
        Me.btn_Uscit.TabIndex = 623
        Me.btn_Uscit.Text = "Exit"
        Me.btn_Uscit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Uscit.UseVisualStyleBackColor = False
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.White
        Me.btn_Clear.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear.Location = New System.Drawing.Point(249, 299)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(53, 53)
        Me.btn_Clear.TabIndex = 622
        Me.btn_Clear.Text = "Clear"
        Me.btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear.UseVisualStyleBackColor = False
        '
        'btn_Sav
        '
        Me.btn_Sav.BackColor = System.Drawing.Color.White
        Me.btn_Sav.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sav.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sav.Location = New System.Drawing.Point(192, 299)
        Me.btn_Sav.Name = "btn_Sav"
        Me.btn_Sav.Size = New System.Drawing.Size(53, 53)
        Me.btn_Sav.TabIndex = 621
        Me.btn_Sav.Text = "Save"
        Me.btn_Sav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav.UseVisualStyleBackColor = False
        '
        'Chb_CheckL
        '
        Me.Chb_CheckL.AutoSize = True
        Me.Chb_CheckL.BackColor = System.Drawing.Color.Transparent
        Me.Chb_CheckL.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chb_CheckL.Location = New System.Drawing.Point(52, 268)
        Me.Chb_CheckL.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Chb_CheckL.Name = "Chb_CheckL"
        Me.Chb_CheckL.Size = New System.Drawing.Size(111, 18)
        Me.Chb_CheckL.TabIndex = 668
        Me.Chb_CheckL.Text = "Check Log S/N"
        Me.Chb_CheckL.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(5, 254)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 670
        Me.Label11.Text = "C. Log"
        '
        'Lbl_Check
        '
        Me.Lbl_Check.BackColor = System.Drawing.Color.White
        Me.Lbl_Check.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lbl_Check.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Check.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Check.Location = New System.Drawing.Point(13, 268)
        Me.Lbl_Check.Name = "Lbl_Check"
        Me.Lbl_Check.Size = New System.Drawing.Size(26, 24)
        Me.Lbl_Check.TabIndex = 669
        Me.Lbl_Check.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Log_Modif
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(532, 356)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Lbl_Check)
        Me.Controls.Add(Me.Chb_CheckL)
        Me.Controls.Add(Me.lbl_Country_Rtx)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lbl_Pref_Rtx)
        Me.Controls.Add(Me.lbl_Ann)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lbl_Log_Use)
        Me.Controls.Add(Me.lbl_M2)
        Me.Controls.Add(Me.lbl_Mc2)
        Me.Controls.Add(Me.lbl_M1)
        Me.Controls.Add(Me.lbl_Mc1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_Stm)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_Abb_M)
        Me.Controls.Add(Me.lbl_OLd)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lbl_Tip_Clas)
        Me.Controls.Add(Me.btn_Empty)
        Me.Controls.Add(Me.lbl_02)
        Me.Controls.Add(Me.lbl_Anno)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_Cart_M)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lbl_Prg)
        Me.Controls.Add(Me.lbl_03)
        Me.Controls.Add(Me.chb_Cart)
        Me.Controls.Add(Me.lbl_Id_Log)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lbl_Score_M)
        Me.Controls.Add(Me.lbl_Call_M)
        Me.Controls.Add(Me.lbl_Ope_M)
        Me.Controls.Add(Me.lbl_04)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Qso)
        Me.Controls.Add(Me.lbl_Num_Log)
        Me.Controls.Add(Me.lbl_N_Log)
        Me.Controls.Add(Me.lbl_01)
        Me.Controls.Add(Me.lbl_Avv_Lm)
        Me.Controls.Add(Me.lbl_Tit_Mod_L)
        Me.Controls.Add(Me.btn_Ann)
        Me.Controls.Add(Me.btn_Del)
        Me.Controls.Add(Me.btn_Uscit)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.btn_Sav)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_Log_Modif"
        Me.Text = "Modifica Log"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Country_Rtx As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_Pref_Rtx As System.Windows.Forms.Label
    Friend WithEvents lbl_Ann As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbl_Log_Use As System.Windows.Forms.Label
    Friend WithEvents lbl_M2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Mc2 As System.Windows.Forms.Label
    Friend WithEvents lbl_M1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Mc1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stm As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Abb_M As System.Windows.Forms.Label
    Friend WithEvents lbl_OLd As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbl_Tip_Clas As System.Windows.Forms.Label
    Friend WithEvents btn_Empty As System.Windows.Forms.Button
    Friend WithEvents lbl_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_Anno As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbl_Cart_M As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbl_Prg As System.Windows.Forms.Label
    Friend WithEvents lbl_03 As System.Windows.Forms.Label
    Friend WithEvents chb_Cart As System.Windows.Forms.CheckBox
    Friend WithEvents lbl_Id_Log As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Score_M As System.Windows.Forms.Label
    Friend WithEvents lbl_Call_M As System.Windows.Forms.Label
    Friend WithEvents lbl_Ope_M As System.Windows.Forms.Label
    Friend WithEvents lbl_04 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Qso As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_Log As System.Windows.Forms.Label
    Friend WithEvents lbl_N_Log As System.Windows.Forms.Label
    Friend WithEvents lbl_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_Avv_Lm As System.Windows.Forms.Label
    Friend WithEvents lbl_Tit_Mod_L As System.Windows.Forms.Label
    Friend WithEvents btn_Ann As System.Windows.Forms.Button
    Friend WithEvents btn_Del As System.Windows.Forms.Button
    Friend WithEvents btn_Uscit As System.Windows.Forms.Button
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    Friend WithEvents btn_Sav As System.Windows.Forms.Button
    Friend WithEvents Chb_CheckL As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Check As System.Windows.Forms.Label
End Class
