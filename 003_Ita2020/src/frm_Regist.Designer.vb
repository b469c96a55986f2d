<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Regist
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Regist))
        Me.txt_Email_2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_Pv_Tr_Nz = New System.Windows.Forms.TextBox()
        Me.btn_Regis = New System.Windows.Forms.Button()
        Me.lbl_Reg = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txt_Onor_Call = New System.Windows.Forms.TextBox()
        Me.lbl_Abil = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btn_aggiorn = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btn_Clear_R = New System.Windows.Forms.Button()
        Me.txt_MF_R = New System.Windows.Forms.TextBox()
        Me.txt_Email = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_Ope = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_Cou_R = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btn_Find_R = New System.Windows.Forms.Button()
        Me.txt_Pv_Rr = New System.Windows.Forms.TextBox()
        Me.txt_Pref_R = New System.Windows.Forms.TextBox()
        Me.txt_Club_R = New System.Windows.Forms.TextBox()
        Me.txt_Pv_Tr = New System.Windows.Forms.TextBox()
        Me.txt_Uni_R = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btn_Mod_Anag = New System.Windows.Forms.Button()
        Me.lbl_Avv_R = New System.Windows.Forms.Label()
        Me.btn_Anag = New System.Windows.Forms.Button()
        Me.tim_Rit = New System.Windows.Forms.Timer(Me.components)
        Me.tim_Avv = New System.Windows.Forms.Timer(Me.components)
        Me.txt_Ope = New System.Windows.Forms.TextBox()
        Me.Lbl_Abil_Ita = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txt_Email_2
        '
        Me.txt_Email_2.BackColor = System.Drawing.Color.White
        Me.txt_Email_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Email_2.ForeColor = System.Drawing.Color.Blue
        Me.txt_Email_2.Location = New System.Drawing.Point(179, 143)
        Me.txt_Email_2.Name = "txt_Email_2"
        Me.txt_Email_2.ReadOnly = True
        Me.txt_Email_2.Size = New System.Drawing.Size(172, 22)
        Me.txt_Email_2.TabIndex = 217
        Me.txt_Email_2.Tag = "X"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(251, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 16)
        Me.Label9.TabIndex = 218
        Me.Label9.Text = "E-Mail"
        '
        'txt_Pv_Tr_Nz
        '
        Me.txt_Pv_Tr_Nz.BackColor = System.Drawing.Color.White
        Me.txt_Pv_Tr_Nz.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pv_Tr_Nz.ForeColor = System.Drawing.Color.Blue
        Me.txt_Pv_Tr_Nz.Location = New System.Drawing.Point(62, 103)
        Me.txt_Pv_Tr_Nz.Name = "txt_Pv_Tr_Nz"
        Me.txt_Pv_Tr_Nz.ReadOnly = True
        Me.txt_Pv_Tr_Nz.Size = New System.Drawing.Size(52, 22)
        Me.txt_Pv_Tr_Nz.TabIndex = 191
        Me.txt_Pv_Tr_Nz.Tag = "X"
        Me.txt_Pv_Tr_Nz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_Regis
        '
        Me.btn_Regis.BackColor = System.Drawing.Color.Transparent
        Me.btn_Regis.Enabled = False
        Me.btn_Regis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Regis.Location = New System.Drawing.Point(9, 228)
        Me.btn_Regis.Name = "btn_Regis"
        Me.btn_Regis.Size = New System.Drawing.Size(76, 25)
        Me.btn_Regis.TabIndex = 195
        Me.btn_Regis.Text = "Registra"
        Me.btn_Regis.UseVisualStyleBackColor = False
        '
        'lbl_Reg
        '
        Me.lbl_Reg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Reg.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Reg.ForeColor = System.Drawing.Color.Red
        Me.lbl_Reg.Location = New System.Drawing.Point(6, 1)
        Me.lbl_Reg.Name = "lbl_Reg"
        Me.lbl_Reg.Size = New System.Drawing.Size(414, 41)
        Me.lbl_Reg.TabIndex = 202
        Me.lbl_Reg.Text = "Registrazione Utente"
        Me.lbl_Reg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(392, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 16)
        Me.Label18.TabIndex = 210
        Me.Label18.Text = "Gen."
        '
        'txt_Onor_Call
        '
        Me.txt_Onor_Call.BackColor = System.Drawing.Color.White
        Me.txt_Onor_Call.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Onor_Call.ForeColor = System.Drawing.Color.Blue
        Me.txt_Onor_Call.Location = New System.Drawing.Point(389, 101)
        Me.txt_Onor_Call.Name = "txt_Onor_Call"
        Me.txt_Onor_Call.ReadOnly = True
        Me.txt_Onor_Call.Size = New System.Drawing.Size(35, 22)
        Me.txt_Onor_Call.TabIndex = 188
        Me.txt_Onor_Call.Tag = "X"
        Me.txt_Onor_Call.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Abil
        '
        Me.lbl_Abil.BackColor = System.Drawing.Color.White
        Me.lbl_Abil.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Abil.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Abil.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Abil.Location = New System.Drawing.Point(389, 143)
        Me.lbl_Abil.Name = "lbl_Abil"
        Me.lbl_Abil.Size = New System.Drawing.Size(35, 22)
        Me.lbl_Abil.TabIndex = 212
        Me.lbl_Abil.Text = "0"
        Me.lbl_Abil.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(251, 86)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 16)
        Me.Label5.TabIndex = 207
        Me.Label5.Text = "Country"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(383, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 18)
        Me.Label8.TabIndex = 211
        Me.Label8.Text = "C. Onor"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_aggiorn
        '
        Me.btn_aggiorn.BackColor = System.Drawing.Color.Transparent
        Me.btn_aggiorn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_aggiorn.Location = New System.Drawing.Point(176, 228)
        Me.btn_aggiorn.Name = "btn_aggiorn"
        Me.btn_aggiorn.Size = New System.Drawing.Size(76, 25)
        Me.btn_aggiorn.TabIndex = 197
        Me.btn_aggiorn.Text = "Aggiorna"
        Me.btn_aggiorn.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(370, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 16)
        Me.Label4.TabIndex = 213
        Me.Label4.Text = "Abil. S."
        '
        'btn_Clear_R
        '
        Me.btn_Clear_R.BackColor = System.Drawing.Color.Transparent
        Me.btn_Clear_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear_R.Location = New System.Drawing.Point(263, 228)
        Me.btn_Clear_R.Name = "btn_Clear_R"
        Me.btn_Clear_R.Size = New System.Drawing.Size(76, 25)
        Me.btn_Clear_R.TabIndex = 198
        Me.btn_Clear_R.Text = "Cancella"
        Me.btn_Clear_R.UseVisualStyleBackColor = False
        '
        'txt_MF_R
        '
        Me.txt_MF_R.BackColor = System.Drawing.Color.White
        Me.txt_MF_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_MF_R.ForeColor = System.Drawing.Color.Blue
        Me.txt_MF_R.Location = New System.Drawing.Point(389, 60)
        Me.txt_MF_R.Name = "txt_MF_R"
        Me.txt_MF_R.ReadOnly = True
        Me.txt_MF_R.Size = New System.Drawing.Size(35, 22)
        Me.txt_MF_R.TabIndex = 193
        Me.txt_MF_R.Tag = "X"
        Me.txt_MF_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Email
        '
        Me.txt_Email.BackColor = System.Drawing.Color.White
        Me.txt_Email.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Email.ForeColor = System.Drawing.Color.Blue
        Me.txt_Email.Location = New System.Drawing.Point(6, 143)
        Me.txt_Email.Name = "txt_Email"
        Me.txt_Email.ReadOnly = True
        Me.txt_Email.Size = New System.Drawing.Size(167, 22)
        Me.txt_Email.TabIndex = 194
        Me.txt_Email.Tag = "X"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 16)
        Me.Label2.TabIndex = 209
        Me.Label2.Text = "Pv Res"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(118, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 16)
        Me.Label7.TabIndex = 208
        Me.Label7.Text = "Pv Rtx Naz"
        Me.Label7.Visible = False
        '
        'btn_Exit
        '
        Me.btn_Exit.BackColor = System.Drawing.Color.Transparent
        Me.btn_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exit.Location = New System.Drawing.Point(348, 228)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(76, 25)
        Me.btn_Exit.TabIndex = 199
        Me.btn_Exit.Text = "Uscita"
        Me.btn_Exit.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(71, 128)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 16)
        Me.Label3.TabIndex = 200
        Me.Label3.Text = "E-Mail"
        '
        'lbl_Ope
        '
        Me.lbl_Ope.AutoSize = True
        Me.lbl_Ope.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ope.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ope.Location = New System.Drawing.Point(251, 42)
        Me.lbl_Ope.Name = "lbl_Ope"
        Me.lbl_Ope.Size = New System.Drawing.Size(54, 16)
        Me.lbl_Ope.TabIndex = 206
        Me.lbl_Ope.Text = "Operatore"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 16)
        Me.Label1.TabIndex = 203
        Me.Label1.Text = "Prefix"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(63, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(30, 16)
        Me.Label12.TabIndex = 205
        Me.Label12.Text = "Club"
        '
        'txt_Cou_R
        '
        Me.txt_Cou_R.BackColor = System.Drawing.Color.White
        Me.txt_Cou_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Cou_R.ForeColor = System.Drawing.Color.Blue
        Me.txt_Cou_R.Location = New System.Drawing.Point(194, 103)
        Me.txt_Cou_R.Name = "txt_Cou_R"
        Me.txt_Cou_R.ReadOnly = True
        Me.txt_Cou_R.Size = New System.Drawing.Size(184, 22)
        Me.txt_Cou_R.TabIndex = 192
        Me.txt_Cou_R.Tag = "Y"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(112, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(27, 16)
        Me.Label11.TabIndex = 204
        Me.Label11.Text = "Unit"
        '
        'btn_Find_R
        '
        Me.btn_Find_R.BackColor = System.Drawing.Color.White
        Me.btn_Find_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find_R.Location = New System.Drawing.Point(160, 58)
        Me.btn_Find_R.Name = "btn_Find_R"
        Me.btn_Find_R.Size = New System.Drawing.Size(28, 28)
        Me.btn_Find_R.TabIndex = 187
        Me.btn_Find_R.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find_R.UseVisualStyleBackColor = False
        '
        'txt_Pv_Rr
        '
        Me.txt_Pv_Rr.BackColor = System.Drawing.Color.White
        Me.txt_Pv_Rr.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pv_Rr.ForeColor = System.Drawing.Color.Blue
        Me.txt_Pv_Rr.Location = New System.Drawing.Point(6, 103)
        Me.txt_Pv_Rr.Name = "txt_Pv_Rr"
        Me.txt_Pv_Rr.ReadOnly = True
        Me.txt_Pv_Rr.Size = New System.Drawing.Size(50, 22)
        Me.txt_Pv_Rr.TabIndex = 189
        Me.txt_Pv_Rr.Tag = "X"
        Me.txt_Pv_Rr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Pref_R
        '
        Me.txt_Pref_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pref_R.ForeColor = System.Drawing.Color.Blue
        Me.txt_Pref_R.Location = New System.Drawing.Point(6, 61)
        Me.txt_Pref_R.Name = "txt_Pref_R"
        Me.txt_Pref_R.Size = New System.Drawing.Size(45, 22)
        Me.txt_Pref_R.TabIndex = 184
        Me.txt_Pref_R.Tag = "Y"
        Me.txt_Pref_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Club_R
        '
        Me.txt_Club_R.BackColor = System.Drawing.Color.White
        Me.txt_Club_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Club_R.ForeColor = System.Drawing.Color.Blue
        Me.txt_Club_R.Location = New System.Drawing.Point(51, 61)
        Me.txt_Club_R.Name = "txt_Club_R"
        Me.txt_Club_R.Size = New System.Drawing.Size(55, 22)
        Me.txt_Club_R.TabIndex = 185
        Me.txt_Club_R.Tag = "Y"
        Me.txt_Club_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_Pv_Tr
        '
        Me.txt_Pv_Tr.BackColor = System.Drawing.Color.White
        Me.txt_Pv_Tr.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Pv_Tr.ForeColor = System.Drawing.Color.Blue
        Me.txt_Pv_Tr.Location = New System.Drawing.Point(121, 103)
        Me.txt_Pv_Tr.Name = "txt_Pv_Tr"
        Me.txt_Pv_Tr.ReadOnly = True
        Me.txt_Pv_Tr.Size = New System.Drawing.Size(52, 22)
        Me.txt_Pv_Tr.TabIndex = 190
        Me.txt_Pv_Tr.Tag = "X"
        Me.txt_Pv_Tr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt_Pv_Tr.Visible = False
        '
        'txt_Uni_R
        '
        Me.txt_Uni_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Uni_R.ForeColor = System.Drawing.Color.Blue
        Me.txt_Uni_R.Location = New System.Drawing.Point(106, 61)
        Me.txt_Uni_R.Name = "txt_Uni_R"
        Me.txt_Uni_R.Size = New System.Drawing.Size(50, 22)
        Me.txt_Uni_R.TabIndex = 186
        Me.txt_Uni_R.Tag = "Y"
        Me.txt_Uni_R.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(62, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 16)
        Me.Label6.TabIndex = 215
        Me.Label6.Text = "Pv Rtx Ita"
        '
        'btn_Mod_Anag
        '
        Me.btn_Mod_Anag.BackColor = System.Drawing.Color.Transparent
        Me.btn_Mod_Anag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Mod_Anag.Location = New System.Drawing.Point(90, 228)
        Me.btn_Mod_Anag.Name = "btn_Mod_Anag"
        Me.btn_Mod_Anag.Size = New System.Drawing.Size(76, 25)
        Me.btn_Mod_Anag.TabIndex = 216
        Me.btn_Mod_Anag.Text = "Modifica"
        Me.btn_Mod_Anag.UseVisualStyleBackColor = False
        Me.btn_Mod_Anag.Visible = False
        '
        'lbl_Avv_R
        '
        Me.lbl_Avv_R.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_R.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_R.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_R.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_R.Location = New System.Drawing.Point(9, 172)
        Me.lbl_Avv_R.Name = "lbl_Avv_R"
        Me.lbl_Avv_R.Size = New System.Drawing.Size(415, 51)
        Me.lbl_Avv_R.TabIndex = 201
        Me.lbl_Avv_R.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Anag
        '
        Me.btn_Anag.BackColor = System.Drawing.Color.Transparent
        Me.btn_Anag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Anag.Location = New System.Drawing.Point(91, 228)
        Me.btn_Anag.Name = "btn_Anag"
        Me.btn_Anag.Size = New System.Drawing.Size(76, 25)
        Me.btn_Anag.TabIndex = 196
        Me.btn_Anag.Text = "Anagrafica"
        Me.btn_Anag.UseVisualStyleBackColor = False
        Me.btn_Anag.Visible = False
        '
        'tim_Rit
        '
        Me.tim_Rit.Interval = 500
        '
        'tim_Avv
        '
        Me.tim_Avv.Interval = 3000
        '
        'txt_Ope
        '
        Me.txt_Ope.BackColor = System.Drawing.Color.White
        Me.txt_Ope.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ope.ForeColor = System.Drawing.Color.Blue
        Me.txt_Ope.Location = New System.Drawing.Point(193, 61)
        Me.txt_Ope.Name = "txt_Ope"
        Me.txt_Ope.ReadOnly = True
        Me.txt_Ope.Size = New System.Drawing.Size(183, 22)
        Me.txt_Ope.TabIndex = 219
        Me.txt_Ope.Tag = "X"
        '
        'Lbl_Abil_Ita
        '
        Me.Lbl_Abil_Ita.BackColor = System.Drawing.Color.White
        Me.Lbl_Abil_Ita.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lbl_Abil_Ita.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Abil_Ita.ForeColor = System.Drawing.Color.Blue
        Me.Lbl_Abil_Ita.Location = New System.Drawing.Point(360, 143)
        Me.Lbl_Abil_Ita.Name = "Lbl_Abil_Ita"
        Me.Lbl_Abil_Ita.Size = New System.Drawing.Size(23, 22)
        Me.Lbl_Abil_Ita.TabIndex = 220
        Me.Lbl_Abil_Ita.Text = "0"
        Me.Lbl_Abil_Ita.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Regist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(432, 261)
        Me.Controls.Add(Me.Lbl_Abil_Ita)
        Me.Controls.Add(Me.txt_Ope)
        Me.Controls.Add(Me.txt_Email_2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_Pv_Tr_Nz)
        Me.Controls.Add(Me.btn_Regis)
        Me.Controls.Add(Me.lbl_Reg)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txt_Onor_Call)
        Me.Controls.Add(Me.lbl_Abil)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btn_aggiorn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btn_Clear_R)
        Me.Controls.Add(Me.txt_MF_R)
        Me.Controls.Add(Me.txt_Email)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn_Exit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_Ope)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.btn_Find_R)
        Me.Controls.Add(Me.txt_Pv_Rr)
        Me.Controls.Add(Me.txt_Pref_R)
        Me.Controls.Add(Me.txt_Club_R)
        Me.Controls.Add(Me.txt_Pv_Tr)
        Me.Controls.Add(Me.txt_Uni_R)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl_Avv_R)
        Me.Controls.Add(Me.btn_Mod_Anag)
        Me.Controls.Add(Me.txt_Cou_R)
        Me.Controls.Add(Me.btn_Anag)
        Me.Controls.Add(Me.Label7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_Regist"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registrazione Utente"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_Email_2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_Pv_Tr_Nz As System.Windows.Forms.TextBox
    Friend WithEvents btn_Regis As System.Windows.Forms.Button
    Friend WithEvents lbl_Reg As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txt_Onor_Call As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Abil As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btn_aggiorn As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btn_Clear_R As System.Windows.Forms.Button
    Friend WithEvents txt_MF_R As System.Windows.Forms.TextBox
    Friend WithEvents txt_Email As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Ope As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_Cou_R As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btn_Find_R As System.Windows.Forms.Button
    Friend WithEvents txt_Pv_Rr As System.Windows.Forms.TextBox
    Friend WithEvents txt_Pref_R As System.Windows.Forms.TextBox
    Friend WithEvents txt_Club_R As System.Windows.Forms.TextBox
    Friend WithEvents txt_Pv_Tr As System.Windows.Forms.TextBox
    Friend WithEvents txt_Uni_R As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn_Mod_Anag As System.Windows.Forms.Button
    Friend WithEvents lbl_Avv_R As System.Windows.Forms.Label
    Friend WithEvents btn_Anag As System.Windows.Forms.Button
    Friend WithEvents tim_Rit As System.Windows.Forms.Timer
    Friend WithEvents tim_Avv As System.Windows.Forms.Timer
    Friend WithEvents txt_Ope As System.Windows.Forms.TextBox
    Friend WithEvents Lbl_Abil_Ita As System.Windows.Forms.Label
End Class
