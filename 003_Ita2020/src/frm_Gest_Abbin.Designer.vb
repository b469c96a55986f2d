<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Gest_Abbin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Gest_Abbin))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_Num_Log = New System.Windows.Forms.Label()
        Me.btn_Del_A = New System.Windows.Forms.Button()
        Me.lbl_Use = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_Id_F11 = New System.Windows.Forms.Label()
        Me.lbl_Id_F12 = New System.Windows.Forms.Label()
        Me.lbl_Id_F10 = New System.Windows.Forms.Label()
        Me.lbl_F11 = New System.Windows.Forms.Label()
        Me.lbl_F12 = New System.Windows.Forms.Label()
        Me.lbl_F10 = New System.Windows.Forms.Label()
        Me.lbl_N_Ab = New System.Windows.Forms.Label()
        Me.lbl_Avv_M = New System.Windows.Forms.Label()
        Me.lbl_F_12 = New System.Windows.Forms.Label()
        Me.lbl_F_11 = New System.Windows.Forms.Label()
        Me.lbl_F_10 = New System.Windows.Forms.Label()
        Me.lbl_L_Us = New System.Windows.Forms.Label()
        Me.lbl_Abb_D = New System.Windows.Forms.Label()
        Me.dgv_Log = New System.Windows.Forms.DataGridView()
        Me.btn_Uscit = New System.Windows.Forms.Button()
        Me.btn_Sav = New System.Windows.Forms.Button()
        Me.btn_Clear = New System.Windows.Forms.Button()
        Me.lbl_Title_Ab = New System.Windows.Forms.Label()
        Me.btn_F10 = New System.Windows.Forms.Button()
        Me.btn_F11 = New System.Windows.Forms.Button()
        Me.btn_F12 = New System.Windows.Forms.Button()
        Me.btn_Canc_F10 = New System.Windows.Forms.Button()
        Me.btn_Canc_F11 = New System.Windows.Forms.Button()
        Me.btn_Canc_F12 = New System.Windows.Forms.Button()
        CType(Me.dgv_Log, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(258, 241)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 157
        Me.Label1.Text = "Logs"
        '
        'lbl_Num_Log
        '
        Me.lbl_Num_Log.BackColor = System.Drawing.Color.White
        Me.lbl_Num_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Num_Log.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num_Log.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Num_Log.Location = New System.Drawing.Point(258, 259)
        Me.lbl_Num_Log.Name = "lbl_Num_Log"
        Me.lbl_Num_Log.Size = New System.Drawing.Size(31, 21)
        Me.lbl_Num_Log.TabIndex = 156
        Me.lbl_Num_Log.Text = "0"
        Me.lbl_Num_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Del_A
        '
        Me.btn_Del_A.BackColor = System.Drawing.Color.White
        Me.btn_Del_A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Del_A.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Del_A.Location = New System.Drawing.Point(314, 290)
        Me.btn_Del_A.Name = "btn_Del_A"
        Me.btn_Del_A.Size = New System.Drawing.Size(54, 54)
        Me.btn_Del_A.TabIndex = 155
        Me.btn_Del_A.Text = "Del. A."
        Me.btn_Del_A.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Del_A.UseVisualStyleBackColor = False
        '
        'lbl_Use
        '
        Me.lbl_Use.BackColor = System.Drawing.Color.White
        Me.lbl_Use.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Use.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Use.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Use.Location = New System.Drawing.Point(314, 261)
        Me.lbl_Use.Name = "lbl_Use"
        Me.lbl_Use.Size = New System.Drawing.Size(141, 21)
        Me.lbl_Use.TabIndex = 151
        Me.lbl_Use.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(213, 241)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.TabIndex = 150
        Me.Label8.Text = "Id"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(174, 241)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 13)
        Me.Label7.TabIndex = 149
        Me.Label7.Text = "N a"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(103, 241)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 148
        Me.Label6.Text = "Call"
        '
        'lbl_Id_F11
        '
        Me.lbl_Id_F11.BackColor = System.Drawing.Color.White
        Me.lbl_Id_F11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Id_F11.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Id_F11.ForeColor = System.Drawing.Color.Red
        Me.lbl_Id_F11.Location = New System.Drawing.Point(207, 286)
        Me.lbl_Id_F11.Name = "lbl_Id_F11"
        Me.lbl_Id_F11.Size = New System.Drawing.Size(30, 21)
        Me.lbl_Id_F11.TabIndex = 147
        Me.lbl_Id_F11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Id_F12
        '
        Me.lbl_Id_F12.BackColor = System.Drawing.Color.White
        Me.lbl_Id_F12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Id_F12.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Id_F12.ForeColor = System.Drawing.Color.Red
        Me.lbl_Id_F12.Location = New System.Drawing.Point(208, 313)
        Me.lbl_Id_F12.Name = "lbl_Id_F12"
        Me.lbl_Id_F12.Size = New System.Drawing.Size(30, 21)
        Me.lbl_Id_F12.TabIndex = 146
        Me.lbl_Id_F12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Id_F10
        '
        Me.lbl_Id_F10.BackColor = System.Drawing.Color.White
        Me.lbl_Id_F10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Id_F10.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Id_F10.ForeColor = System.Drawing.Color.Red
        Me.lbl_Id_F10.Location = New System.Drawing.Point(208, 259)
        Me.lbl_Id_F10.Name = "lbl_Id_F10"
        Me.lbl_Id_F10.Size = New System.Drawing.Size(30, 21)
        Me.lbl_Id_F10.TabIndex = 145
        Me.lbl_Id_F10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F11
        '
        Me.lbl_F11.BackColor = System.Drawing.Color.White
        Me.lbl_F11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_F11.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_F11.ForeColor = System.Drawing.Color.Red
        Me.lbl_F11.Location = New System.Drawing.Point(171, 286)
        Me.lbl_F11.Name = "lbl_F11"
        Me.lbl_F11.Size = New System.Drawing.Size(30, 21)
        Me.lbl_F11.TabIndex = 144
        Me.lbl_F11.Text = "B"
        Me.lbl_F11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F12
        '
        Me.lbl_F12.BackColor = System.Drawing.Color.White
        Me.lbl_F12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_F12.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_F12.ForeColor = System.Drawing.Color.Red
        Me.lbl_F12.Location = New System.Drawing.Point(172, 313)
        Me.lbl_F12.Name = "lbl_F12"
        Me.lbl_F12.Size = New System.Drawing.Size(30, 21)
        Me.lbl_F12.TabIndex = 143
        Me.lbl_F12.Text = "C"
        Me.lbl_F12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F10
        '
        Me.lbl_F10.BackColor = System.Drawing.Color.White
        Me.lbl_F10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_F10.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_F10.ForeColor = System.Drawing.Color.Red
        Me.lbl_F10.Location = New System.Drawing.Point(172, 259)
        Me.lbl_F10.Name = "lbl_F10"
        Me.lbl_F10.Size = New System.Drawing.Size(30, 21)
        Me.lbl_F10.TabIndex = 142
        Me.lbl_F10.Text = "A"
        Me.lbl_F10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_N_Ab
        '
        Me.lbl_N_Ab.BackColor = System.Drawing.Color.White
        Me.lbl_N_Ab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_N_Ab.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_N_Ab.ForeColor = System.Drawing.Color.Red
        Me.lbl_N_Ab.Location = New System.Drawing.Point(484, 261)
        Me.lbl_N_Ab.Name = "lbl_N_Ab"
        Me.lbl_N_Ab.Size = New System.Drawing.Size(86, 21)
        Me.lbl_N_Ab.TabIndex = 141
        Me.lbl_N_Ab.Text = "0"
        Me.lbl_N_Ab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Avv_M
        '
        Me.lbl_Avv_M.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_M.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avv_M.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_M.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_M.Location = New System.Drawing.Point(13, 209)
        Me.lbl_Avv_M.Name = "lbl_Avv_M"
        Me.lbl_Avv_M.Size = New System.Drawing.Size(557, 22)
        Me.lbl_Avv_M.TabIndex = 137
        Me.lbl_Avv_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_12
        '
        Me.lbl_F_12.BackColor = System.Drawing.Color.White
        Me.lbl_F_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_F_12.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_F_12.ForeColor = System.Drawing.Color.Blue
        Me.lbl_F_12.Location = New System.Drawing.Point(66, 314)
        Me.lbl_F_12.Name = "lbl_F_12"
        Me.lbl_F_12.Size = New System.Drawing.Size(100, 21)
        Me.lbl_F_12.TabIndex = 136
        Me.lbl_F_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_11
        '
        Me.lbl_F_11.BackColor = System.Drawing.Color.White
        Me.lbl_F_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_F_11.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_F_11.ForeColor = System.Drawing.Color.Blue
        Me.lbl_F_11.Location = New System.Drawing.Point(66, 286)
        Me.lbl_F_11.Name = "lbl_F_11"
        Me.lbl_F_11.Size = New System.Drawing.Size(100, 21)
        Me.lbl_F_11.TabIndex = 135
        Me.lbl_F_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_10
        '
        Me.lbl_F_10.BackColor = System.Drawing.Color.White
        Me.lbl_F_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_F_10.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_F_10.ForeColor = System.Drawing.Color.Blue
        Me.lbl_F_10.Location = New System.Drawing.Point(66, 259)
        Me.lbl_F_10.Name = "lbl_F_10"
        Me.lbl_F_10.Size = New System.Drawing.Size(100, 21)
        Me.lbl_F_10.TabIndex = 134
        Me.lbl_F_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_L_Us
        '
        Me.lbl_L_Us.BackColor = System.Drawing.Color.Lime
        Me.lbl_L_Us.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_L_Us.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_L_Us.Location = New System.Drawing.Point(314, 241)
        Me.lbl_L_Us.Name = "lbl_L_Us"
        Me.lbl_L_Us.Size = New System.Drawing.Size(141, 15)
        Me.lbl_L_Us.TabIndex = 133
        Me.lbl_L_Us.Text = "Log in Uso"
        Me.lbl_L_Us.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Abb_D
        '
        Me.lbl_Abb_D.BackColor = System.Drawing.Color.Cyan
        Me.lbl_Abb_D.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Abb_D.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Abb_D.Location = New System.Drawing.Point(484, 241)
        Me.lbl_Abb_D.Name = "lbl_Abb_D"
        Me.lbl_Abb_D.Size = New System.Drawing.Size(84, 15)
        Me.lbl_Abb_D.TabIndex = 132
        Me.lbl_Abb_D.Text = "Log Abbinati"
        Me.lbl_Abb_D.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgv_Log
        '
        Me.dgv_Log.AllowUserToAddRows = False
        Me.dgv_Log.AllowUserToDeleteRows = False
        Me.dgv_Log.AllowUserToResizeColumns = False
        Me.dgv_Log.AllowUserToResizeRows = False
        Me.dgv_Log.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv_Log.Location = New System.Drawing.Point(13, 41)
        Me.dgv_Log.MultiSelect = False
        Me.dgv_Log.Name = "dgv_Log"
        Me.dgv_Log.ReadOnly = True
        Me.dgv_Log.RowHeadersWidth = 30
        Me.dgv_Log.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv_Log.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Log.Size = New System.Drawing.Size(557, 165)
        Me.dgv_Log.TabIndex = 131
        '
        'btn_Uscit
        '
        Me.btn_Uscit.BackColor = System.Drawing.Color.White
        Me.btn_Uscit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Uscit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Uscit.Location = New System.Drawing.Point(516, 290)
        Me.btn_Uscit.Name = "btn_Uscit"
        Me.btn_Uscit.Size = New System.Drawing.Size(54, 54)
        Me.btn_Uscit.TabIndex = 130
        Me.btn_Uscit.Text = "Exit"
        Me.btn_Uscit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Uscit.UseVisualStyleBackColor = False
        '
        'btn_Sav
        '
        Me.btn_Sav.BackColor = System.Drawing.Color.White
        Me.btn_Sav.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sav.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sav.Location = New System.Drawing.Point(450, 290)
        Me.btn_Sav.Name = "btn_Sav"
        Me.btn_Sav.Size = New System.Drawing.Size(54, 54)
        Me.btn_Sav.TabIndex = 128
        Me.btn_Sav.Text = "Salva"
        Me.btn_Sav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav.UseVisualStyleBackColor = False
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.White
        Me.btn_Clear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear.Location = New System.Drawing.Point(382, 290)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(54, 54)
        Me.btn_Clear.TabIndex = 129
        Me.btn_Clear.Text = "Clear"
        Me.btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear.UseVisualStyleBackColor = False
        '
        'lbl_Title_Ab
        '
        Me.lbl_Title_Ab.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Title_Ab.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Title_Ab.ForeColor = System.Drawing.Color.Red
        Me.lbl_Title_Ab.Location = New System.Drawing.Point(13, 1)
        Me.lbl_Title_Ab.Name = "lbl_Title_Ab"
        Me.lbl_Title_Ab.Size = New System.Drawing.Size(557, 41)
        Me.lbl_Title_Ab.TabIndex = 127
        Me.lbl_Title_Ab.Text = "Gestione Multi Log"
        Me.lbl_Title_Ab.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_F10
        '
        Me.btn_F10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn_F10.Enabled = False
        Me.btn_F10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_F10.Location = New System.Drawing.Point(15, 259)
        Me.btn_F10.Name = "btn_F10"
        Me.btn_F10.Size = New System.Drawing.Size(45, 23)
        Me.btn_F10.TabIndex = 138
        Me.btn_F10.Text = "F10"
        Me.btn_F10.UseVisualStyleBackColor = False
        '
        'btn_F11
        '
        Me.btn_F11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn_F11.Enabled = False
        Me.btn_F11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_F11.Location = New System.Drawing.Point(16, 286)
        Me.btn_F11.Name = "btn_F11"
        Me.btn_F11.Size = New System.Drawing.Size(45, 23)
        Me.btn_F11.TabIndex = 140
        Me.btn_F11.Text = "F11"
        Me.btn_F11.UseVisualStyleBackColor = False
        '
        'btn_F12
        '
        Me.btn_F12.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btn_F12.Enabled = False
        Me.btn_F12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_F12.Location = New System.Drawing.Point(17, 314)
        Me.btn_F12.Name = "btn_F12"
        Me.btn_F12.Size = New System.Drawing.Size(45, 23)
        Me.btn_F12.TabIndex = 139
        Me.btn_F12.Text = "F12"
        Me.btn_F12.UseVisualStyleBackColor = False
        '
        'btn_Canc_F10
        '
        Me.btn_Canc_F10.BackColor = System.Drawing.Color.Red
        Me.btn_Canc_F10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Canc_F10.Location = New System.Drawing.Point(16, 259)
        Me.btn_Canc_F10.Name = "btn_Canc_F10"
        Me.btn_Canc_F10.Size = New System.Drawing.Size(45, 23)
        Me.btn_Canc_F10.TabIndex = 152
        Me.btn_Canc_F10.Text = "F10"
        Me.btn_Canc_F10.UseVisualStyleBackColor = False
        Me.btn_Canc_F10.Visible = False
        '
        'btn_Canc_F11
        '
        Me.btn_Canc_F11.BackColor = System.Drawing.Color.Red
        Me.btn_Canc_F11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Canc_F11.Location = New System.Drawing.Point(16, 286)
        Me.btn_Canc_F11.Name = "btn_Canc_F11"
        Me.btn_Canc_F11.Size = New System.Drawing.Size(45, 23)
        Me.btn_Canc_F11.TabIndex = 153
        Me.btn_Canc_F11.Text = "F11"
        Me.btn_Canc_F11.UseVisualStyleBackColor = False
        Me.btn_Canc_F11.Visible = False
        '
        'btn_Canc_F12
        '
        Me.btn_Canc_F12.BackColor = System.Drawing.Color.Red
        Me.btn_Canc_F12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Canc_F12.Location = New System.Drawing.Point(16, 311)
        Me.btn_Canc_F12.Name = "btn_Canc_F12"
        Me.btn_Canc_F12.Size = New System.Drawing.Size(45, 23)
        Me.btn_Canc_F12.TabIndex = 154
        Me.btn_Canc_F12.Text = "F12"
        Me.btn_Canc_F12.UseVisualStyleBackColor = False
        Me.btn_Canc_F12.Visible = False
        '
        'frm_Gest_Abbin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(582, 346)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Num_Log)
        Me.Controls.Add(Me.lbl_Use)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_Id_F11)
        Me.Controls.Add(Me.lbl_Id_F12)
        Me.Controls.Add(Me.lbl_Id_F10)
        Me.Controls.Add(Me.lbl_F11)
        Me.Controls.Add(Me.lbl_F12)
        Me.Controls.Add(Me.lbl_F10)
        Me.Controls.Add(Me.lbl_N_Ab)
        Me.Controls.Add(Me.lbl_Avv_M)
        Me.Controls.Add(Me.lbl_F_12)
        Me.Controls.Add(Me.lbl_F_11)
        Me.Controls.Add(Me.lbl_F_10)
        Me.Controls.Add(Me.lbl_L_Us)
        Me.Controls.Add(Me.lbl_Abb_D)
        Me.Controls.Add(Me.dgv_Log)
        Me.Controls.Add(Me.btn_Uscit)
        Me.Controls.Add(Me.btn_Sav)
        Me.Controls.Add(Me.lbl_Title_Ab)
        Me.Controls.Add(Me.btn_F11)
        Me.Controls.Add(Me.btn_F12)
        Me.Controls.Add(Me.btn_Canc_F11)
        Me.Controls.Add(Me.btn_Canc_F12)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.btn_F10)
        Me.Controls.Add(Me.btn_Canc_F10)
        Me.Controls.Add(Me.btn_Del_A)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_Gest_Abbin"
        Me.Text = "Gestione Abbinamenti"
        Me.TopMost = True
        CType(Me.dgv_Log, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Num_Log As System.Windows.Forms.Label
    Friend WithEvents btn_Del_A As System.Windows.Forms.Button
    Friend WithEvents lbl_Use As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbl_Id_F11 As System.Windows.Forms.Label
    Friend WithEvents lbl_Id_F12 As System.Windows.Forms.Label
    Friend WithEvents lbl_Id_F10 As System.Windows.Forms.Label
    Friend WithEvents lbl_F11 As System.Windows.Forms.Label
    Friend WithEvents lbl_F12 As System.Windows.Forms.Label
    Friend WithEvents lbl_F10 As System.Windows.Forms.Label
    Friend WithEvents lbl_N_Ab As System.Windows.Forms.Label
    Friend WithEvents lbl_Avv_M As System.Windows.Forms.Label
    Friend WithEvents lbl_F_12 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_L_Us As System.Windows.Forms.Label
    Friend WithEvents lbl_Abb_D As System.Windows.Forms.Label
    Friend WithEvents dgv_Log As System.Windows.Forms.DataGridView
    Friend WithEvents btn_Uscit As System.Windows.Forms.Button
    Friend WithEvents btn_Sav As System.Windows.Forms.Button
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    Friend WithEvents lbl_Title_Ab As System.Windows.Forms.Label
    Friend WithEvents btn_F10 As System.Windows.Forms.Button
    Friend WithEvents btn_F11 As System.Windows.Forms.Button
    Friend WithEvents btn_F12 As System.Windows.Forms.Button
    Friend WithEvents btn_Canc_F10 As System.Windows.Forms.Button
    Friend WithEvents btn_Canc_F11 As System.Windows.Forms.Button
    Friend WithEvents btn_Canc_F12 As System.Windows.Forms.Button
End Class
