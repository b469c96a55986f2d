<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Option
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Option))
        Me.lbl_Down = New System.Windows.Forms.Label()
        Me.lbl_Log = New System.Windows.Forms.Label()
        Me.lbl_Avvis = New System.Windows.Forms.Label()
        Me.lbl_Export = New System.Windows.Forms.Label()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmb_Aw = New System.Windows.Forms.ComboBox()
        Me.lbl_Staz_S = New System.Windows.Forms.Label()
        Me.cmb_Mult = New System.Windows.Forms.ComboBox()
        Me.lbl_Mult = New System.Windows.Forms.Label()
        Me.cmb_P20 = New System.Windows.Forms.ComboBox()
        Me.lbl_Scor = New System.Windows.Forms.Label()
        Me.cmb_Color = New System.Windows.Forms.ComboBox()
        Me.lbl_Col = New System.Windows.Forms.Label()
        Me.lbl_Tit_Opt = New System.Windows.Forms.Label()
        Me.btn_M01 = New System.Windows.Forms.Button()
        Me.btn_C01 = New System.Windows.Forms.Button()
        Me.btn_M03 = New System.Windows.Forms.Button()
        Me.btn_M04 = New System.Windows.Forms.Button()
        Me.btn_M05 = New System.Windows.Forms.Button()
        Me.btn_M02 = New System.Windows.Forms.Button()
        Me.btn_C05 = New System.Windows.Forms.Button()
        Me.btn_C02 = New System.Windows.Forms.Button()
        Me.btn_C03 = New System.Windows.Forms.Button()
        Me.btn_C04 = New System.Windows.Forms.Button()
        Me.pic_Lang = New System.Windows.Forms.PictureBox()
        Me.pic_Static = New System.Windows.Forms.PictureBox()
        Me.btn_Uscit = New System.Windows.Forms.Button()
        Me.btn_Audio = New System.Windows.Forms.Button()
        Me.btn_Sav = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_Sit = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_Back = New System.Windows.Forms.Label()
        Me.lbl_Download = New System.Windows.Forms.Label()
        Me.lbl_Logs = New System.Windows.Forms.Label()
        Me.lbl_Expo = New System.Windows.Forms.Label()
        Me.lbl_Down_Old = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        CType(Me.pic_Lang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Static, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_Down
        '
        Me.lbl_Down.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Down.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Down.Location = New System.Drawing.Point(7, 275)
        Me.lbl_Down.Name = "lbl_Down"
        Me.lbl_Down.Size = New System.Drawing.Size(92, 22)
        Me.lbl_Down.TabIndex = 302
        Me.lbl_Down.Text = "Download file"
        Me.lbl_Down.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Log
        '
        Me.lbl_Log.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Log.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Log.Location = New System.Drawing.Point(7, 249)
        Me.lbl_Log.Name = "lbl_Log"
        Me.lbl_Log.Size = New System.Drawing.Size(91, 22)
        Me.lbl_Log.TabIndex = 298
        Me.lbl_Log.Text = "Deposito Log"
        Me.lbl_Log.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Avvis
        '
        Me.lbl_Avvis.BackColor = System.Drawing.Color.White
        Me.lbl_Avvis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avvis.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avvis.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avvis.Location = New System.Drawing.Point(180, 61)
        Me.lbl_Avvis.Name = "lbl_Avvis"
        Me.lbl_Avvis.Size = New System.Drawing.Size(390, 120)
        Me.lbl_Avvis.TabIndex = 294
        Me.lbl_Avvis.Text = "Avvisi"
        Me.lbl_Avvis.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Export
        '
        Me.lbl_Export.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Export.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Export.Location = New System.Drawing.Point(7, 224)
        Me.lbl_Export.Name = "lbl_Export"
        Me.lbl_Export.Size = New System.Drawing.Size(92, 22)
        Me.lbl_Export.TabIndex = 291
        Me.lbl_Export.Text = "Esportazione Log"
        Me.lbl_Export.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(61, 4)
        '
        'cmb_Aw
        '
        Me.cmb_Aw.Enabled = False
        Me.cmb_Aw.FormattingEnabled = True
        Me.cmb_Aw.Items.AddRange(New Object() {"Y", "N"})
        Me.cmb_Aw.Location = New System.Drawing.Point(86, 134)
        Me.cmb_Aw.Name = "cmb_Aw"
        Me.cmb_Aw.Size = New System.Drawing.Size(45, 21)
        Me.cmb_Aw.TabIndex = 288
        '
        'lbl_Staz_S
        '
        Me.lbl_Staz_S.AutoSize = True
        Me.lbl_Staz_S.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Staz_S.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Staz_S.Location = New System.Drawing.Point(7, 132)
        Me.lbl_Staz_S.Name = "lbl_Staz_S"
        Me.lbl_Staz_S.Size = New System.Drawing.Size(38, 16)
        Me.lbl_Staz_S.TabIndex = 285
        Me.lbl_Staz_S.Text = "Award"
        '
        'cmb_Mult
        '
        Me.cmb_Mult.Enabled = False
        Me.cmb_Mult.FormattingEnabled = True
        Me.cmb_Mult.Items.AddRange(New Object() {"Y", "N"})
        Me.cmb_Mult.Location = New System.Drawing.Point(86, 109)
        Me.cmb_Mult.Name = "cmb_Mult"
        Me.cmb_Mult.Size = New System.Drawing.Size(45, 21)
        Me.cmb_Mult.TabIndex = 281
        '
        'lbl_Mult
        '
        Me.lbl_Mult.AutoSize = True
        Me.lbl_Mult.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Mult.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mult.Location = New System.Drawing.Point(7, 107)
        Me.lbl_Mult.Name = "lbl_Mult"
        Me.lbl_Mult.Size = New System.Drawing.Size(52, 16)
        Me.lbl_Mult.TabIndex = 278
        Me.lbl_Mult.Text = "Multi Log"
        '
        'cmb_P20
        '
        Me.cmb_P20.Enabled = False
        Me.cmb_P20.FormattingEnabled = True
        Me.cmb_P20.Items.AddRange(New Object() {"Y", "N"})
        Me.cmb_P20.Location = New System.Drawing.Point(86, 85)
        Me.cmb_P20.Name = "cmb_P20"
        Me.cmb_P20.Size = New System.Drawing.Size(45, 21)
        Me.cmb_P20.TabIndex = 277
        '
        'lbl_Scor
        '
        Me.lbl_Scor.AutoSize = True
        Me.lbl_Scor.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Scor.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Scor.Location = New System.Drawing.Point(7, 83)
        Me.lbl_Scor.Name = "lbl_Scor"
        Me.lbl_Scor.Size = New System.Drawing.Size(47, 16)
        Me.lbl_Scor.TabIndex = 274
        Me.lbl_Scor.Text = "Primi 20"
        '
        'cmb_Color
        '
        Me.cmb_Color.Enabled = False
        Me.cmb_Color.FormattingEnabled = True
        Me.cmb_Color.Items.AddRange(New Object() {"Y", "N"})
        Me.cmb_Color.Location = New System.Drawing.Point(86, 61)
        Me.cmb_Color.Name = "cmb_Color"
        Me.cmb_Color.Size = New System.Drawing.Size(45, 21)
        Me.cmb_Color.TabIndex = 273
        '
        'lbl_Col
        '
        Me.lbl_Col.AutoSize = True
        Me.lbl_Col.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Col.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Col.Location = New System.Drawing.Point(7, 59)
        Me.lbl_Col.Name = "lbl_Col"
        Me.lbl_Col.Size = New System.Drawing.Size(73, 16)
        Me.lbl_Col.TabIndex = 269
        Me.lbl_Col.Text = "Form Colorati"
        '
        'lbl_Tit_Opt
        '
        Me.lbl_Tit_Opt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Opt.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Opt.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Opt.Location = New System.Drawing.Point(104, 2)
        Me.lbl_Tit_Opt.Name = "lbl_Tit_Opt"
        Me.lbl_Tit_Opt.Size = New System.Drawing.Size(370, 39)
        Me.lbl_Tit_Opt.TabIndex = 268
        Me.lbl_Tit_Opt.Text = "Impostazioni"
        Me.lbl_Tit_Opt.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_M01
        '
        Me.btn_M01.BackColor = System.Drawing.Color.White
        Me.btn_M01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_M01.Location = New System.Drawing.Point(138, 61)
        Me.btn_M01.Name = "btn_M01"
        Me.btn_M01.Size = New System.Drawing.Size(24, 23)
        Me.btn_M01.TabIndex = 271
        Me.btn_M01.Text = "M"
        Me.btn_M01.UseVisualStyleBackColor = False
        '
        'btn_C01
        '
        Me.btn_C01.BackColor = System.Drawing.Color.Yellow
        Me.btn_C01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_C01.Location = New System.Drawing.Point(138, 61)
        Me.btn_C01.Name = "btn_C01"
        Me.btn_C01.Size = New System.Drawing.Size(24, 23)
        Me.btn_C01.TabIndex = 272
        Me.btn_C01.Text = "C"
        Me.btn_C01.UseVisualStyleBackColor = False
        Me.btn_C01.Visible = False
        '
        'btn_M03
        '
        Me.btn_M03.BackColor = System.Drawing.Color.White
        Me.btn_M03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_M03.Location = New System.Drawing.Point(138, 109)
        Me.btn_M03.Name = "btn_M03"
        Me.btn_M03.Size = New System.Drawing.Size(24, 23)
        Me.btn_M03.TabIndex = 279
        Me.btn_M03.Text = "M"
        Me.btn_M03.UseVisualStyleBackColor = False
        '
        'btn_M04
        '
        Me.btn_M04.BackColor = System.Drawing.Color.White
        Me.btn_M04.Enabled = False
        Me.btn_M04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_M04.Location = New System.Drawing.Point(138, 134)
        Me.btn_M04.Name = "btn_M04"
        Me.btn_M04.Size = New System.Drawing.Size(24, 23)
        Me.btn_M04.TabIndex = 283
        Me.btn_M04.Text = "M"
        Me.btn_M04.UseVisualStyleBackColor = False
        '
        'btn_M05
        '
        Me.btn_M05.BackColor = System.Drawing.Color.White
        Me.btn_M05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_M05.Location = New System.Drawing.Point(138, 160)
        Me.btn_M05.Name = "btn_M05"
        Me.btn_M05.Size = New System.Drawing.Size(24, 23)
        Me.btn_M05.TabIndex = 286
        Me.btn_M05.Text = "M"
        Me.btn_M05.UseVisualStyleBackColor = False
        '
        'btn_M02
        '
        Me.btn_M02.BackColor = System.Drawing.Color.White
        Me.btn_M02.Enabled = False
        Me.btn_M02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_M02.Location = New System.Drawing.Point(138, 85)
        Me.btn_M02.Name = "btn_M02"
        Me.btn_M02.Size = New System.Drawing.Size(24, 23)
        Me.btn_M02.TabIndex = 275
        Me.btn_M02.Text = "M"
        Me.btn_M02.UseVisualStyleBackColor = False
        '
        'btn_C05
        '
        Me.btn_C05.BackColor = System.Drawing.Color.Yellow
        Me.btn_C05.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_C05.Location = New System.Drawing.Point(138, 160)
        Me.btn_C05.Name = "btn_C05"
        Me.btn_C05.Size = New System.Drawing.Size(24, 23)
        Me.btn_C05.TabIndex = 287
        Me.btn_C05.Text = "C"
        Me.btn_C05.UseVisualStyleBackColor = False
        Me.btn_C05.Visible = False
        '
        'btn_C02
        '
        Me.btn_C02.BackColor = System.Drawing.Color.Yellow
        Me.btn_C02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_C02.Location = New System.Drawing.Point(138, 85)
        Me.btn_C02.Name = "btn_C02"
        Me.btn_C02.Size = New System.Drawing.Size(24, 23)
        Me.btn_C02.TabIndex = 276
        Me.btn_C02.Text = "C"
        Me.btn_C02.UseVisualStyleBackColor = False
        Me.btn_C02.Visible = False
        '
        'btn_C03
        '
        Me.btn_C03.BackColor = System.Drawing.Color.Yellow
        Me.btn_C03.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_C03.Location = New System.Drawing.Point(138, 109)
        Me.btn_C03.Name = "btn_C03"
        Me.btn_C03.Size = New System.Drawing.Size(24, 23)
        Me.btn_C03.TabIndex = 280
        Me.btn_C03.Text = "C"
        Me.btn_C03.UseVisualStyleBackColor = False
        Me.btn_C03.Visible = False
        '
        'btn_C04
        '
        Me.btn_C04.BackColor = System.Drawing.Color.Yellow
        Me.btn_C04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_C04.Location = New System.Drawing.Point(138, 134)
        Me.btn_C04.Name = "btn_C04"
        Me.btn_C04.Size = New System.Drawing.Size(24, 23)
        Me.btn_C04.TabIndex = 284
        Me.btn_C04.Text = "C"
        Me.btn_C04.UseVisualStyleBackColor = False
        Me.btn_C04.Visible = False
        '
        'pic_Lang
        '
        Me.pic_Lang.BackColor = System.Drawing.Color.Transparent
        Me.pic_Lang.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_Lang.Location = New System.Drawing.Point(479, 5)
        Me.pic_Lang.Name = "pic_Lang"
        Me.pic_Lang.Size = New System.Drawing.Size(89, 47)
        Me.pic_Lang.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Lang.TabIndex = 296
        Me.pic_Lang.TabStop = False
        '
        'pic_Static
        '
        Me.pic_Static.BackColor = System.Drawing.SystemColors.Control
        Me.pic_Static.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic_Static.Location = New System.Drawing.Point(9, 5)
        Me.pic_Static.Name = "pic_Static"
        Me.pic_Static.Size = New System.Drawing.Size(89, 47)
        Me.pic_Static.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Static.TabIndex = 295
        Me.pic_Static.TabStop = False
        '
        'btn_Uscit
        '
        Me.btn_Uscit.BackColor = System.Drawing.Color.White
        Me.btn_Uscit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Uscit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Uscit.Location = New System.Drawing.Point(518, 328)
        Me.btn_Uscit.Name = "btn_Uscit"
        Me.btn_Uscit.Size = New System.Drawing.Size(50, 50)
        Me.btn_Uscit.TabIndex = 267
        Me.btn_Uscit.Text = "Exit"
        Me.btn_Uscit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Uscit.UseVisualStyleBackColor = False
        '
        'btn_Audio
        '
        Me.btn_Audio.BackColor = System.Drawing.Color.White
        Me.btn_Audio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Audio.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Audio.Location = New System.Drawing.Point(408, 328)
        Me.btn_Audio.Name = "btn_Audio"
        Me.btn_Audio.Size = New System.Drawing.Size(50, 50)
        Me.btn_Audio.TabIndex = 305
        Me.btn_Audio.Text = "Audio"
        Me.btn_Audio.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Audio.UseVisualStyleBackColor = False
        '
        'btn_Sav
        '
        Me.btn_Sav.BackColor = System.Drawing.Color.White
        Me.btn_Sav.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Sav.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Sav.Location = New System.Drawing.Point(464, 328)
        Me.btn_Sav.Name = "btn_Sav"
        Me.btn_Sav.Size = New System.Drawing.Size(50, 50)
        Me.btn_Sav.TabIndex = 266
        Me.btn_Sav.Text = "Save"
        Me.btn_Sav.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Sav.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(305, 182)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 19)
        Me.Label1.TabIndex = 306
        Me.Label1.Text = "Percorsi"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 203)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 16)
        Me.Label2.TabIndex = 307
        Me.Label2.Text = "Backup/Restore"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb_Sit
        '
        Me.cmb_Sit.Enabled = False
        Me.cmb_Sit.FormattingEnabled = True
        Me.cmb_Sit.Items.AddRange(New Object() {"Y", "N"})
        Me.cmb_Sit.Location = New System.Drawing.Point(86, 160)
        Me.cmb_Sit.Name = "cmb_Sit"
        Me.cmb_Sit.Size = New System.Drawing.Size(45, 21)
        Me.cmb_Sit.TabIndex = 308
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 16)
        Me.Label3.TabIndex = 309
        Me.Label3.Text = "Situazione"
        '
        'lbl_Back
        '
        Me.lbl_Back.BackColor = System.Drawing.Color.White
        Me.lbl_Back.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Back.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Back.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Back.Location = New System.Drawing.Point(105, 201)
        Me.lbl_Back.Name = "lbl_Back"
        Me.lbl_Back.Size = New System.Drawing.Size(463, 21)
        Me.lbl_Back.TabIndex = 310
        Me.lbl_Back.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Download
        '
        Me.lbl_Download.BackColor = System.Drawing.Color.White
        Me.lbl_Download.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Download.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Download.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Download.Location = New System.Drawing.Point(105, 276)
        Me.lbl_Download.Name = "lbl_Download"
        Me.lbl_Download.Size = New System.Drawing.Size(463, 21)
        Me.lbl_Download.TabIndex = 311
        Me.lbl_Download.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Logs
        '
        Me.lbl_Logs.BackColor = System.Drawing.Color.White
        Me.lbl_Logs.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Logs.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Logs.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Logs.Location = New System.Drawing.Point(105, 251)
        Me.lbl_Logs.Name = "lbl_Logs"
        Me.lbl_Logs.Size = New System.Drawing.Size(463, 21)
        Me.lbl_Logs.TabIndex = 312
        Me.lbl_Logs.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Expo
        '
        Me.lbl_Expo.BackColor = System.Drawing.Color.White
        Me.lbl_Expo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Expo.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Expo.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Expo.Location = New System.Drawing.Point(105, 226)
        Me.lbl_Expo.Name = "lbl_Expo"
        Me.lbl_Expo.Size = New System.Drawing.Size(463, 21)
        Me.lbl_Expo.TabIndex = 313
        Me.lbl_Expo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Down_Old
        '
        Me.lbl_Down_Old.BackColor = System.Drawing.Color.White
        Me.lbl_Down_Old.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Down_Old.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Down_Old.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Down_Old.Location = New System.Drawing.Point(105, 300)
        Me.lbl_Down_Old.Name = "lbl_Down_Old"
        Me.lbl_Down_Old.Size = New System.Drawing.Size(463, 21)
        Me.lbl_Down_Old.TabIndex = 315
        Me.lbl_Down_Old.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 299)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 22)
        Me.Label9.TabIndex = 314
        Me.Label9.Text = "Download Old "
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Option
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 381)
        Me.Controls.Add(Me.lbl_Down_Old)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lbl_Expo)
        Me.Controls.Add(Me.lbl_Logs)
        Me.Controls.Add(Me.lbl_Download)
        Me.Controls.Add(Me.lbl_Back)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmb_Sit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Down)
        Me.Controls.Add(Me.pic_Lang)
        Me.Controls.Add(Me.lbl_Log)
        Me.Controls.Add(Me.lbl_Avvis)
        Me.Controls.Add(Me.pic_Static)
        Me.Controls.Add(Me.lbl_Export)
        Me.Controls.Add(Me.btn_Uscit)
        Me.Controls.Add(Me.btn_Audio)
        Me.Controls.Add(Me.cmb_Aw)
        Me.Controls.Add(Me.lbl_Staz_S)
        Me.Controls.Add(Me.cmb_Mult)
        Me.Controls.Add(Me.lbl_Mult)
        Me.Controls.Add(Me.cmb_P20)
        Me.Controls.Add(Me.lbl_Scor)
        Me.Controls.Add(Me.cmb_Color)
        Me.Controls.Add(Me.lbl_Col)
        Me.Controls.Add(Me.lbl_Tit_Opt)
        Me.Controls.Add(Me.btn_Sav)
        Me.Controls.Add(Me.btn_M03)
        Me.Controls.Add(Me.btn_M01)
        Me.Controls.Add(Me.btn_C01)
        Me.Controls.Add(Me.btn_C03)
        Me.Controls.Add(Me.btn_M02)
        Me.Controls.Add(Me.btn_M04)
        Me.Controls.Add(Me.btn_M05)
        Me.Controls.Add(Me.btn_C05)
        Me.Controls.Add(Me.btn_C04)
        Me.Controls.Add(Me.btn_C02)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_Option"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferenze"
        CType(Me.pic_Lang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Static, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Down As System.Windows.Forms.Label
    Friend WithEvents pic_Lang As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Log As System.Windows.Forms.Label
    Friend WithEvents lbl_Avvis As System.Windows.Forms.Label
    Friend WithEvents pic_Static As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Export As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btn_Uscit As System.Windows.Forms.Button
    Friend WithEvents btn_Audio As System.Windows.Forms.Button
    Friend WithEvents cmb_Aw As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Staz_S As System.Windows.Forms.Label
    Friend WithEvents cmb_Mult As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Mult As System.Windows.Forms.Label
    Friend WithEvents cmb_P20 As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Scor As System.Windows.Forms.Label
    Friend WithEvents cmb_Color As System.Windows.Forms.ComboBox
    Friend WithEvents lbl_Col As System.Windows.Forms.Label
    Friend WithEvents lbl_Tit_Opt As System.Windows.Forms.Label
    Friend WithEvents btn_Sav As System.Windows.Forms.Button
    Friend WithEvents btn_M01 As System.Windows.Forms.Button
    Friend WithEvents btn_C01 As System.Windows.Forms.Button
    Friend WithEvents btn_M03 As System.Windows.Forms.Button
    Friend WithEvents btn_M04 As System.Windows.Forms.Button
    Friend WithEvents btn_M05 As System.Windows.Forms.Button
    Friend WithEvents btn_M02 As System.Windows.Forms.Button
    Friend WithEvents btn_C05 As System.Windows.Forms.Button
    Friend WithEvents btn_C02 As System.Windows.Forms.Button
    Friend WithEvents btn_C03 As System.Windows.Forms.Button
    Friend WithEvents btn_C04 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmb_Sit As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Back As System.Windows.Forms.Label
    Friend WithEvents lbl_Download As System.Windows.Forms.Label
    Friend WithEvents lbl_Logs As System.Windows.Forms.Label
    Friend WithEvents lbl_Expo As System.Windows.Forms.Label
    Friend WithEvents lbl_Down_Old As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
