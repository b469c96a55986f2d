<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Mod_Qso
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Mod_Qso))
        Me.btn_Ch = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_Mod = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmb_Pv_Col = New System.Windows.Forms.ComboBox()
        Me.txt_Gen = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_Ope_M = New System.Windows.Forms.TextBox()
        Me.lbl_Op = New System.Windows.Forms.Label()
        Me.cmb_Time = New System.Windows.Forms.ComboBox()
        Me.lbl_Mod_Id = New System.Windows.Forms.Label()
        Me.pan_Time = New System.Windows.Forms.Panel()
        Me.cmb_Ora = New System.Windows.Forms.ComboBox()
        Me.cmb_Date = New System.Windows.Forms.ComboBox()
        Me.Id = New System.Windows.Forms.Label()
        Me.lbl_Fin = New System.Windows.Forms.Label()
        Me.btn_Find = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_Unit = New System.Windows.Forms.TextBox()
        Me.lbl_Call_M = New System.Windows.Forms.Label()
        Me.lbl_Reg_Col = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lbl_Pr_20 = New System.Windows.Forms.Label()
        Me.lbl_Ann = New System.Windows.Forms.Label()
        Me.lbl_Coun_L = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_Rst = New System.Windows.Forms.Button()
        Me.btn_Mode = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbl_Band = New System.Windows.Forms.Label()
        Me.lbl_Data = New System.Windows.Forms.Label()
        Me.btn_Cambia_Data = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Mode = New System.Windows.Forms.Label()
        Me.txt_Prog_Rm = New System.Windows.Forms.TextBox()
        Me.lbl_Prg = New System.Windows.Forms.Label()
        Me.btn_Annul = New System.Windows.Forms.Button()
        Me.btn_Uscit = New System.Windows.Forms.Button()
        Me.btn_Clear = New System.Windows.Forms.Button()
        Me.btn_Sav = New System.Windows.Forms.Button()
        Me.cmb_R = New System.Windows.Forms.ComboBox()
        Me.lbl_Prog_I = New System.Windows.Forms.Label()
        Me.cmb_Mode = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmb_S = New System.Windows.Forms.ComboBox()
        Me.lbl_Rs = New System.Windows.Forms.Label()
        Me.txt_Pref_M = New System.Windows.Forms.TextBox()
        Me.txt_Club_M = New System.Windows.Forms.TextBox()
        Me.lbl_Str_M = New System.Windows.Forms.Label()
        Me.pan_Time.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn_Ch
        '
        Me.btn_Ch.Location = New System.Drawing.Point(16, 85)
        Me.btn_Ch.Name = "btn_Ch"
        Me.btn_Ch.Size = New System.Drawing.Size(103, 23)
        Me.btn_Ch.TabIndex = 52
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
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(343, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 15)
        Me.Label13.TabIndex = 705
        Me.Label13.Text = "Nm"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Mod
        '
        Me.lbl_Mod.BackColor = System.Drawing.Color.White
        Me.lbl_Mod.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Mod.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mod.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Mod.Location = New System.Drawing.Point(344, 127)
        Me.lbl_Mod.Name = "lbl_Mod"
        Me.lbl_Mod.Size = New System.Drawing.Size(27, 21)
        Me.lbl_Mod.TabIndex = 704
        Me.lbl_Mod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(291, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 15)
        Me.Label10.TabIndex = 702
        Me.Label10.Text = "An"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb_Pv_Col
        '
        Me.cmb_Pv_Col.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Pv_Col.ForeColor = System.Drawing.Color.Blue
        Me.cmb_Pv_Col.FormattingEnabled = True
        Me.cmb_Pv_Col.IntegralHeight = False
        Me.cmb_Pv_Col.ItemHeight = 15
        Me.cmb_Pv_Col.Location = New System.Drawing.Point(6, 73)
        Me.cmb_Pv_Col.MaxDropDownItems = 5
        Me.cmb_Pv_Col.Name = "cmb_Pv_Col"
        Me.cmb_Pv_Col.Size = New System.Drawing.Size(53, 23)
        Me.cmb_Pv_Col.TabIndex = 701
        '
        'txt_Gen
        '
        Me.txt_Gen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Gen.ForeColor = System.Drawing.Color.Blue
        Me.txt_Gen.Location = New System.Drawing.Point(276, 32)
        Me.txt_Gen.Name = "txt_Gen"
        Me.txt_Gen.Size = New System.Drawing.Size(26, 22)
        Me.txt_Gen.TabIndex = 698
        Me.txt_Gen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(269, 14)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 16)
        Me.Label9.TabIndex = 700
        Me.Label9.Text = "Gen"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Ope_M
        '
        Me.txt_Ope_M.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ope_M.ForeColor = System.Drawing.Color.Blue
        Me.txt_Ope_M.Location = New System.Drawing.Point(122, 32)
        Me.txt_Ope_M.Name = "txt_Ope_M"
        Me.txt_Ope_M.Size = New System.Drawing.Size(148, 22)
        Me.txt_Ope_M.TabIndex = 697
        Me.txt_Ope_M.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Op
        '
        Me.lbl_Op.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Op.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Op.Location = New System.Drawing.Point(122, 15)
        Me.lbl_Op.Name = "lbl_Op"
        Me.lbl_Op.Size = New System.Drawing.Size(153, 14)
        Me.lbl_Op.TabIndex = 699
        Me.lbl_Op.Text = "Operatore "
        Me.lbl_Op.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb_Time
        '
        Me.cmb_Time.FormattingEnabled = True
        Me.cmb_Time.Location = New System.Drawing.Point(75, 61)
        Me.cmb_Time.Name = "cmb_Time"
        Me.cmb_Time.Size = New System.Drawing.Size(44, 21)
        Me.cmb_Time.TabIndex = 3
        '
        'lbl_Mod_Id
        '
        Me.lbl_Mod_Id.BackColor = System.Drawing.Color.White
        Me.lbl_Mod_Id.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Mod_Id.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mod_Id.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Mod_Id.Location = New System.Drawing.Point(258, 127)
        Me.lbl_Mod_Id.Name = "lbl_Mod_Id"
        Me.lbl_Mod_Id.Size = New System.Drawing.Size(44, 21)
        Me.lbl_Mod_Id.TabIndex = 695
        Me.lbl_Mod_Id.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.pan_Time.Location = New System.Drawing.Point(494, 3)
        Me.pan_Time.Name = "pan_Time"
        Me.pan_Time.Size = New System.Drawing.Size(130, 119)
        Me.pan_Time.TabIndex = 694
        Me.pan_Time.Visible = False
        '
        'cmb_Ora
        '
        Me.cmb_Ora.FormattingEnabled = True
        Me.cmb_Ora.Location = New System.Drawing.Point(16, 61)
        Me.cmb_Ora.Name = "cmb_Ora"
        Me.cmb_Ora.Size = New System.Drawing.Size(44, 21)
        Me.cmb_Ora.TabIndex = 2
        '
        'cmb_Date
        '
        Me.cmb_Date.FormattingEnabled = True
        Me.cmb_Date.Location = New System.Drawing.Point(16, 23)
        Me.cmb_Date.Name = "cmb_Date"
        Me.cmb_Date.Size = New System.Drawing.Size(103, 21)
        Me.cmb_Date.TabIndex = 1
        '
        'Id
        '
        Me.Id.BackColor = System.Drawing.Color.Transparent
        Me.Id.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Id.Location = New System.Drawing.Point(263, 112)
        Me.Id.Name = "Id"
        Me.Id.Size = New System.Drawing.Size(38, 16)
        Me.Id.TabIndex = 696
        Me.Id.Text = "Id"
        Me.Id.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Fin
        '
        Me.lbl_Fin.AutoSize = True
        Me.lbl_Fin.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Fin.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Fin.Location = New System.Drawing.Point(195, 102)
        Me.lbl_Fin.Name = "lbl_Fin"
        Me.lbl_Fin.Size = New System.Drawing.Size(34, 16)
        Me.lbl_Fin.TabIndex = 691
        Me.lbl_Fin.Text = "Cerca"
        Me.lbl_Fin.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Find
        '
        Me.btn_Find.BackColor = System.Drawing.Color.White
        Me.btn_Find.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find.Location = New System.Drawing.Point(199, 119)
        Me.btn_Find.Name = "btn_Find"
        Me.btn_Find.Size = New System.Drawing.Size(30, 30)
        Me.btn_Find.TabIndex = 686
        Me.btn_Find.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(71, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 13)
        Me.Label5.TabIndex = 688
        Me.Label5.Text = "Club"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 111)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 687
        Me.Label4.Text = "Prefix"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(124, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(69, 13)
        Me.Label3.TabIndex = 689
        Me.Label3.Text = "Unit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Unit
        '
        Me.txt_Unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Unit.ForeColor = System.Drawing.Color.Blue
        Me.txt_Unit.Location = New System.Drawing.Point(124, 127)
        Me.txt_Unit.Name = "txt_Unit"
        Me.txt_Unit.Size = New System.Drawing.Size(65, 22)
        Me.txt_Unit.TabIndex = 685
        Me.txt_Unit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Call_M
        '
        Me.lbl_Call_M.BackColor = System.Drawing.Color.White
        Me.lbl_Call_M.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Call_M.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Call_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Call_M.Location = New System.Drawing.Point(17, 128)
        Me.lbl_Call_M.Name = "lbl_Call_M"
        Me.lbl_Call_M.Size = New System.Drawing.Size(176, 21)
        Me.lbl_Call_M.TabIndex = 690
        Me.lbl_Call_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Call_M.Visible = False
        '
        'lbl_Reg_Col
        '
        Me.lbl_Reg_Col.BackColor = System.Drawing.Color.White
        Me.lbl_Reg_Col.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Reg_Col.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg_Col.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Reg_Col.Location = New System.Drawing.Point(67, 75)
        Me.lbl_Reg_Col.Name = "lbl_Reg_Col"
        Me.lbl_Reg_Col.Size = New System.Drawing.Size(49, 21)
        Me.lbl_Reg_Col.TabIndex = 683
        Me.lbl_Reg_Col.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(68, 58)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 15)
        Me.Label14.TabIndex = 684
        Me.Label14.Text = "Reg Col."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 58)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 15)
        Me.Label11.TabIndex = 682
        Me.Label11.Text = "Pv Col."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Pr_20
        '
        Me.lbl_Pr_20.BackColor = System.Drawing.Color.White
        Me.lbl_Pr_20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Pr_20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pr_20.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Pr_20.Location = New System.Drawing.Point(311, 127)
        Me.lbl_Pr_20.Name = "lbl_Pr_20"
        Me.lbl_Pr_20.Size = New System.Drawing.Size(27, 21)
        Me.lbl_Pr_20.TabIndex = 681
        Me.lbl_Pr_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Ann
        '
        Me.lbl_Ann.BackColor = System.Drawing.Color.White
        Me.lbl_Ann.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Ann.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ann.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Ann.Location = New System.Drawing.Point(292, 75)
        Me.lbl_Ann.Name = "lbl_Ann"
        Me.lbl_Ann.Size = New System.Drawing.Size(27, 21)
        Me.lbl_Ann.TabIndex = 680
        Me.lbl_Ann.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Coun_L
        '
        Me.lbl_Coun_L.BackColor = System.Drawing.Color.White
        Me.lbl_Coun_L.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Coun_L.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Coun_L.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Coun_L.Location = New System.Drawing.Point(122, 75)
        Me.lbl_Coun_L.Name = "lbl_Coun_L"
        Me.lbl_Coun_L.Size = New System.Drawing.Size(159, 21)
        Me.lbl_Coun_L.TabIndex = 679
        Me.lbl_Coun_L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(176, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 16)
        Me.Label6.TabIndex = 678
        Me.Label6.Text = "Country" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Rst
        '
        Me.btn_Rst.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Rst.Location = New System.Drawing.Point(321, 6)
        Me.btn_Rst.Name = "btn_Rst"
        Me.btn_Rst.Size = New System.Drawing.Size(50, 22)
        Me.btn_Rst.TabIndex = 672
        Me.btn_Rst.Text = "Rst"
        Me.btn_Rst.UseVisualStyleBackColor = True
        '
        'btn_Mode
        '
        Me.btn_Mode.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mode.Location = New System.Drawing.Point(391, 6)
        Me.btn_Mode.Name = "btn_Mode"
        Me.btn_Mode.Size = New System.Drawing.Size(50, 22)
        Me.btn_Mode.TabIndex = 671
        Me.btn_Mode.Text = "Mode"
        Me.btn_Mode.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(453, 11)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 16)
        Me.Label12.TabIndex = 669
        Me.Label12.Text = "Band"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Band
        '
        Me.lbl_Band.BackColor = System.Drawing.Color.White
        Me.lbl_Band.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Band.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Band.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Band.Location = New System.Drawing.Point(451, 29)
        Me.lbl_Band.Name = "lbl_Band"
        Me.lbl_Band.Size = New System.Drawing.Size(35, 21)
        Me.lbl_Band.TabIndex = 668
        Me.lbl_Band.Text = "11"
        Me.lbl_Band.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Data
        '
        Me.lbl_Data.BackColor = System.Drawing.Color.White
        Me.lbl_Data.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Data.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Data.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Data.Location = New System.Drawing.Point(494, 30)
        Me.lbl_Data.Name = "lbl_Data"
        Me.lbl_Data.Size = New System.Drawing.Size(129, 21)
        Me.lbl_Data.TabIndex = 666
        Me.lbl_Data.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Cambia_Data
        '
        Me.btn_Cambia_Data.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Cambia_Data.ForeColor = System.Drawing.Color.Blue
        Me.btn_Cambia_Data.Location = New System.Drawing.Point(505, 7)
        Me.btn_Cambia_Data.Name = "btn_Cambia_Data"
        Me.btn_Cambia_Data.Size = New System.Drawing.Size(103, 22)
        Me.btn_Cambia_Data.TabIndex = 667
        Me.btn_Cambia_Data.Text = "Cambia data"
        Me.btn_Cambia_Data.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(484, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 13)
        Me.Label1.TabIndex = 665
        Me.Label1.Text = "Date  Time Utc"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Mode
        '
        Me.lbl_Mode.BackColor = System.Drawing.Color.White
        Me.lbl_Mode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Mode.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mode.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Mode.Location = New System.Drawing.Point(391, 31)
        Me.lbl_Mode.Name = "lbl_Mode"
        Me.lbl_Mode.Size = New System.Drawing.Size(50, 21)
        Me.lbl_Mode.TabIndex = 673
        Me.lbl_Mode.Text = "Usb"
        Me.lbl_Mode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Prog_Rm
        '
        Me.txt_Prog_Rm.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Prog_Rm.ForeColor = System.Drawing.Color.Blue
        Me.txt_Prog_Rm.Location = New System.Drawing.Point(68, 21)
        Me.txt_Prog_Rm.Name = "txt_Prog_Rm"
        Me.txt_Prog_Rm.Size = New System.Drawing.Size(48, 35)
        Me.txt_Prog_Rm.TabIndex = 659
        Me.txt_Prog_Rm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Prg
        '
        Me.lbl_Prg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Prg.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prg.Location = New System.Drawing.Point(7, 3)
        Me.lbl_Prg.Name = "lbl_Prg"
        Me.lbl_Prg.Size = New System.Drawing.Size(120, 13)
        Me.lbl_Prg.TabIndex = 664
        Me.lbl_Prg.Text = "Progressivi"
        Me.lbl_Prg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Annul
        '
        Me.btn_Annul.BackColor = System.Drawing.Color.White
        Me.btn_Annul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Annul.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Annul.Location = New System.Drawing.Point(514, 95)
        Me.btn_Annul.Name = "btn_Annul"
        Me.btn_Annul.Size = New System.Drawing.Size(52, 52)
        Me.btn_Annul.TabIndex = 663
        Me.btn_Annul.Text = "Annul."
        Me.btn_Annul.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Annul.UseVisualStyleBackColor = False
        '
        'btn_Uscit
        '
        Me.btn_Uscit.BackColor = System.Drawing.Color.White
        Me.btn_Uscit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Uscit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Uscit.Location = New System.Drawing.Point(572, 95)
        Me.btn_Uscit.Name = "btn_Uscit"
        Me.btn_Uscit.Size = New System.Drawing.Size(52, 52)
        Me.btn_Uscit.TabIndex = 662
        Me.btn_Uscit.Text = "Exit"
        Me.btn_Uscit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Uscit.UseVisualStyleBackColor = False
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.White
        Me.btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear.Location = New System.Drawing.Point(458, 95)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(52, 52)
        Me.btn_Clear.TabIndex = 661
        Me.btn_Clear.Text = "Clear"
        Me.btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear.UseVisualStyleBackColor = False
        '
        'btn_Sav
        '
        Me.btn_Sav.BackColor = System.Drawing.Color.White
        Me.btn_Sav.Enabled = False
        Me.btn_Sav.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sav.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sav.Location = New System.Drawing.Point(401, 95)
        Me.btn_Sav.Name = "btn_Sav"
        Me.btn_Sav.Size = New System.Drawing.Size(52, 52)
        Me.btn_Sav.TabIndex = 660
        Me.btn_Sav.Text = "Save"
        Me.btn_Sav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav.UseVisualStyleBackColor = False
        '
        'cmb_R
        '
        Me.cmb_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_R.ForeColor = System.Drawing.Color.Red
        Me.cmb_R.FormattingEnabled = True
        Me.cmb_R.Location = New System.Drawing.Point(305, 29)
        Me.cmb_R.Name = "cmb_R"
        Me.cmb_R.Size = New System.Drawing.Size(31, 24)
        Me.cmb_R.TabIndex = 675
        Me.cmb_R.Visible = False
        '
        'lbl_Prog_I
        '
        Me.lbl_Prog_I.BackColor = System.Drawing.Color.White
        Me.lbl_Prog_I.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Prog_I.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Prog_I.ForeColor = System.Drawing.Color.Red
        Me.lbl_Prog_I.Location = New System.Drawing.Point(7, 22)
        Me.lbl_Prog_I.Name = "lbl_Prog_I"
        Me.lbl_Prog_I.Size = New System.Drawing.Size(58, 35)
        Me.lbl_Prog_I.TabIndex = 670
        Me.lbl_Prog_I.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb_Mode
        '
        Me.cmb_Mode.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_Mode.ForeColor = System.Drawing.Color.Red
        Me.cmb_Mode.FormattingEnabled = True
        Me.cmb_Mode.Location = New System.Drawing.Point(390, 29)
        Me.cmb_Mode.Name = "cmb_Mode"
        Me.cmb_Mode.Size = New System.Drawing.Size(51, 24)
        Me.cmb_Mode.TabIndex = 674
        Me.cmb_Mode.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(310, 112)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 16)
        Me.Label15.TabIndex = 703
        Me.Label15.Text = "P.20"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb_S
        '
        Me.cmb_S.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_S.ForeColor = System.Drawing.Color.Red
        Me.cmb_S.FormattingEnabled = True
        Me.cmb_S.IntegralHeight = False
        Me.cmb_S.ItemHeight = 16
        Me.cmb_S.Location = New System.Drawing.Point(336, 29)
        Me.cmb_S.MaxDropDownItems = 10
        Me.cmb_S.Name = "cmb_S"
        Me.cmb_S.Size = New System.Drawing.Size(50, 24)
        Me.cmb_S.TabIndex = 676
        Me.cmb_S.Text = "9+40"
        Me.cmb_S.Visible = False
        '
        'lbl_Rs
        '
        Me.lbl_Rs.BackColor = System.Drawing.Color.White
        Me.lbl_Rs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rs.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Rs.Location = New System.Drawing.Point(308, 30)
        Me.lbl_Rs.Name = "lbl_Rs"
        Me.lbl_Rs.Size = New System.Drawing.Size(71, 21)
        Me.lbl_Rs.TabIndex = 677
        Me.lbl_Rs.Text = "59"
        Me.lbl_Rs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_Pref_M
        '
        Me.txt_Pref_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pref_M.ForeColor = System.Drawing.Color.Blue
        Me.txt_Pref_M.Location = New System.Drawing.Point(6, 127)
        Me.txt_Pref_M.Name = "txt_Pref_M"
        Me.txt_Pref_M.Size = New System.Drawing.Size(65, 22)
        Me.txt_Pref_M.TabIndex = 706
        Me.txt_Pref_M.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Club_M
        '
        Me.txt_Club_M.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Club_M.ForeColor = System.Drawing.Color.Blue
        Me.txt_Club_M.Location = New System.Drawing.Point(76, 127)
        Me.txt_Club_M.Name = "txt_Club_M"
        Me.txt_Club_M.Size = New System.Drawing.Size(44, 22)
        Me.txt_Club_M.TabIndex = 707
        Me.txt_Club_M.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Str_M
        '
        Me.lbl_Str_M.AutoSize = True
        Me.lbl_Str_M.Location = New System.Drawing.Point(352, 76)
        Me.lbl_Str_M.Name = "lbl_Str_M"
        Me.lbl_Str_M.Size = New System.Drawing.Size(15, 13)
        Me.lbl_Str_M.TabIndex = 708
        Me.lbl_Str_M.Text = "N"
        '
        'frm_Mod_Qso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(630, 153)
        Me.Controls.Add(Me.lbl_Str_M)
        Me.Controls.Add(Me.txt_Club_M)
        Me.Controls.Add(Me.txt_Pref_M)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lbl_Mod)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmb_Pv_Col)
        Me.Controls.Add(Me.txt_Gen)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_Ope_M)
        Me.Controls.Add(Me.lbl_Op)
        Me.Controls.Add(Me.lbl_Mod_Id)
        Me.Controls.Add(Me.pan_Time)
        Me.Controls.Add(Me.Id)
        Me.Controls.Add(Me.lbl_Fin)
        Me.Controls.Add(Me.btn_Find)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_Unit)
        Me.Controls.Add(Me.lbl_Call_M)
        Me.Controls.Add(Me.lbl_Reg_Col)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lbl_Pr_20)
        Me.Controls.Add(Me.lbl_Ann)
        Me.Controls.Add(Me.lbl_Coun_L)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btn_Rst)
        Me.Controls.Add(Me.btn_Mode)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lbl_Band)
        Me.Controls.Add(Me.lbl_Data)
        Me.Controls.Add(Me.btn_Cambia_Data)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Mode)
        Me.Controls.Add(Me.txt_Prog_Rm)
        Me.Controls.Add(Me.lbl_Prg)
        Me.Controls.Add(Me.btn_Annul)
        Me.Controls.Add(Me.btn_Uscit)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.btn_Sav)
        Me.Controls.Add(Me.cmb_R)
        Me.Controls.Add(Me.lbl_Prog_I)
        Me.Controls.Add(Me.cmb_Mode)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmb_S)
        Me.Controls.Add(Me.lbl_Rs)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_Mod_Qso"
        Me.ShowIcon = False
        Me.Text = "frm_Mod_Qso"
        Me.TopMost = True
        Me.pan_Time.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Ch As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbl_Mod As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmb_Pv_Col As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Gen As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_Ope_M As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Op As System.Windows.Forms.Label
    Friend WithEvents cmb_Time As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Mod_Id As System.Windows.Forms.Label
    Friend WithEvents pan_Time As System.Windows.Forms.Panel
    Friend WithEvents cmb_Ora As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_Date As System.Windows.Forms.ComboBox
    Friend WithEvents Id As System.Windows.Forms.Label
    Friend WithEvents lbl_Fin As System.Windows.Forms.Label
    Friend WithEvents btn_Find As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_Unit As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Call_M As System.Windows.Forms.Label
    Friend WithEvents lbl_Reg_Col As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbl_Pr_20 As System.Windows.Forms.Label
    Friend WithEvents lbl_Ann As System.Windows.Forms.Label
    Friend WithEvents lbl_Coun_L As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_Rst As System.Windows.Forms.Button
    Friend WithEvents btn_Mode As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_Band As System.Windows.Forms.Label
    Friend WithEvents lbl_Data As System.Windows.Forms.Label
    Friend WithEvents btn_Cambia_Data As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Mode As System.Windows.Forms.Label
    Friend WithEvents txt_Prog_Rm As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Prg As System.Windows.Forms.Label
    Friend WithEvents btn_Annul As System.Windows.Forms.Button
    Friend WithEvents btn_Uscit As System.Windows.Forms.Button
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    Friend WithEvents btn_Sav As System.Windows.Forms.Button
    Friend WithEvents cmb_R As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Prog_I As System.Windows.Forms.Label
    Friend WithEvents cmb_Mode As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmb_S As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Rs As System.Windows.Forms.Label
    Friend WithEvents txt_Pref_M As System.Windows.Forms.TextBox
    Friend WithEvents txt_Club_M As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Str_M As System.Windows.Forms.Label
End Class
