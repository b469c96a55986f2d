<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.tsm_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Log_Ita = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Crea_Log = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Gest_Log = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Import = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Ftp_Send = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Esci = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Multi = New System.Windows.Forms.ToolStripMenuItem()
        Me.GestioneMultilogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Anag = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Anag_User = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Anag_Int_Log = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Partecip = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Impost = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Option = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Situa = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sit_Si_Mst = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sit_No_Mst = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Volume = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Uti = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Backup = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Restore = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Auto_Agg = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Agg_Man = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Indir_Util = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Guida = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsm_Inf = New System.Windows.Forms.ToolStripMenuItem()
        Me.sts_Main = New System.Windows.Forms.StatusStrip()
        Me.tst_Reg = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Int = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tst_Abil = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pic_Logo = New System.Windows.Forms.PictureBox()
        Me.lbl_Cont = New System.Windows.Forms.Label()
        Me.Lbl_Cont_1 = New System.Windows.Forms.Label()
        Me.lbl_Log = New System.Windows.Forms.Label()
        Me.btn_Fine = New System.Windows.Forms.Button()
        Me.tim_Clock = New System.Windows.Forms.Timer(Me.components)
        Me.tim_Situa = New System.Windows.Forms.Timer(Me.components)
        Me.tim_Open = New System.Windows.Forms.Timer(Me.components)
        Me.tim_Agg_Start = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.sts_Main.SuspendLayout()
        CType(Me.pic_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_File, Me.tsm_Multi, Me.tsm_Anag, Me.tsm_Impost, Me.tsm_Uti, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(520, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'tsm_File
        '
        Me.tsm_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Log_Ita, Me.tsm_Crea_Log, Me.tsm_Gest_Log, Me.tsm_Import, Me.tsm_Export, Me.tsm_Print, Me.tsm_Ftp_Send, Me.tsm_Esci})
        Me.tsm_File.Name = "tsm_File"
        Me.tsm_File.Text = "File"
        '
        'tsm_Log_Ita
        '
        Me.tsm_Log_Ita.Name = "tsm_Log_Ita"
        Me.tsm_Log_Ita.Text = "Log"
        '
        'tsm_Crea_Log
        '
        Me.tsm_Crea_Log.Name = "tsm_Crea_Log"
        Me.tsm_Crea_Log.Text = "Crea nuovo Log"
        '
        'tsm_Gest_Log
        '
        Me.tsm_Gest_Log.Name = "tsm_Gest_Log"
        Me.tsm_Gest_Log.Text = "Gestione Log"
        '
        'tsm_Import
        '
        Me.tsm_Import.Name = "tsm_Import"
        Me.tsm_Import.Text = "Importa Log"
        '
        'tsm_Export
        '
        Me.tsm_Export.Name = "tsm_Export"
        Me.tsm_Export.Text = "Esporta Log"
        '
        'tsm_Print
        '
        Me.tsm_Print.Name = "tsm_Print"
        Me.tsm_Print.Text = "Stampa Log"
        '
        'tsm_Ftp_Send
        '
        Me.tsm_Ftp_Send.Name = "tsm_Ftp_Send"
        Me.tsm_Ftp_Send.Text = "Invio Log al Contest Manager"
        '
        'tsm_Esci
        '
        Me.tsm_Esci.Name = "tsm_Esci"
        Me.tsm_Esci.Text = "Esci"
        '
        'tsm_Multi
        '
        Me.tsm_Multi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GestioneMultilogToolStripMenuItem})
        Me.tsm_Multi.Name = "tsm_Multi"
        Me.tsm_Multi.Text = "Multi Log"
        '
        'GestioneMultilogToolStripMenuItem
        '
        Me.GestioneMultilogToolStripMenuItem.Enabled = False
        Me.GestioneMultilogToolStripMenuItem.Name = "GestioneMultilogToolStripMenuItem"
        Me.GestioneMultilogToolStripMenuItem.Text = "Gestione Multilog"
        '
        'tsm_Anag
        '
        Me.tsm_Anag.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Anag_User, Me.tsm_Anag_Int_Log, Me.tsm_Partecip})
        Me.tsm_Anag.Name = "tsm_Anag"
        Me.tsm_Anag.Text = "Anagrafica"
        '
        'tsm_Anag_User
        '
        Me.tsm_Anag_User.Name = "tsm_Anag_User"
        Me.tsm_Anag_User.Text = "Utente registrato"
        '
        'tsm_Anag_Int_Log
        '
        Me.tsm_Anag_Int_Log.Name = "tsm_Anag_Int_Log"
        Me.tsm_Anag_Int_Log.Text = "Proprietario Log"
        '
        'tsm_Partecip
        '
        Me.tsm_Partecip.Name = "tsm_Partecip"
        Me.tsm_Partecip.Text = "Partecipanti"
        '
        'tsm_Impost
        '
        Me.tsm_Impost.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Option, Me.tsm_Situa, Me.tsm_Volume})
        Me.tsm_Impost.Name = "tsm_Impost"
        Me.tsm_Impost.Text = "Impostazioni"
        '
        'tsm_Option
        '
        Me.tsm_Option.Name = "tsm_Option"
        Me.tsm_Option.Text = "Opzioni"
        '
        'tsm_Situa
        '
        Me.tsm_Situa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sit_Si_Mst, Me.Sit_No_Mst})
        Me.tsm_Situa.Name = "tsm_Situa"
        Me.tsm_Situa.Text = "Situazione"
        '
        'Sit_Si_Mst
        '
        Me.Sit_Si_Mst.Name = "Sit_Si_Mst"
        Me.Sit_Si_Mst.Text = "Sì"
        '
        'Sit_No_Mst
        '
        Me.Sit_No_Mst.Name = "Sit_No_Mst"
        Me.Sit_No_Mst.Text = "No"
        '
        'tsm_Volume
        '
        Me.tsm_Volume.Name = "tsm_Volume"
        Me.tsm_Volume.Text = "Controllo Volume"
        '
        'tsm_Uti
        '
        Me.tsm_Uti.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Backup, Me.tsm_Restore, Me.tsm_Auto_Agg, Me.tsm_Agg_Man, Me.tsm_Indir_Util})
        Me.tsm_Uti.Name = "tsm_Uti"
        Me.tsm_Uti.Text = "Utilità"
        '
        'tsm_Backup
        '
        Me.tsm_Backup.Name = "tsm_Backup"
        Me.tsm_Backup.Text = "Backup"
        '
        'tsm_Restore
        '
        Me.tsm_Restore.Name = "tsm_Restore"
        Me.tsm_Restore.Text = "Restore"
        '
        'tsm_Auto_Agg
        '
        Me.tsm_Auto_Agg.Name = "tsm_Auto_Agg"
        Me.tsm_Auto_Agg.Text = "Aggiornamento automatico"
        '
        'tsm_Agg_Man
        '
        Me.tsm_Agg_Man.Name = "tsm_Agg_Man"
        Me.tsm_Agg_Man.Text = "Aggiornamenti manuali"
        '
        'tsm_Indir_Util
        '
        Me.tsm_Indir_Util.Name = "tsm_Indir_Util"
        Me.tsm_Indir_Util.Text = "Indirizzi utili"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm_Guida, Me.tsm_Inf})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'tsm_Guida
        '
        Me.tsm_Guida.Name = "tsm_Guida"
        Me.tsm_Guida.Text = "Guida"
        '
        'tsm_Inf
        '
        Me.tsm_Inf.Name = "tsm_Inf"
        Me.tsm_Inf.Text = "Info"
        '
        'sts_Main
        '
        Me.sts_Main.BackColor = System.Drawing.Color.White
        Me.sts_Main.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tst_Reg, Me.tst_Int, Me.tst_Abil})
        Me.sts_Main.Location = New System.Drawing.Point(0, 278)
        Me.sts_Main.Name = "sts_Main"
        Me.sts_Main.Size = New System.Drawing.Size(520, 22)
        Me.sts_Main.TabIndex = 1
        '
        'tst_Reg
        '
        Me.tst_Reg.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tst_Reg.ForeColor = System.Drawing.Color.Blue
        Me.tst_Reg.Name = "tst_Reg"
        Me.tst_Reg.Spring = True
        Me.tst_Reg.Text = "User:"
        Me.tst_Reg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tst_Int
        '
        Me.tst_Int.AutoSize = False
        Me.tst_Int.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tst_Int.Name = "tst_Int"
        Me.tst_Int.Size = New System.Drawing.Size(16, 17)
        '
        'tst_Abil
        '
        Me.tst_Abil.AutoSize = False
        Me.tst_Abil.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tst_Abil.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tst_Abil.Name = "tst_Abil"
        Me.tst_Abil.Size = New System.Drawing.Size(17, 17)
        '
        'pic_Logo
        '
        Me.pic_Logo.BackColor = System.Drawing.Color.Transparent
        Me.pic_Logo.Location = New System.Drawing.Point(12, 36)
        Me.pic_Logo.Name = "pic_Logo"
        Me.pic_Logo.Size = New System.Drawing.Size(87, 177)
        Me.pic_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Logo.TabIndex = 2
        Me.pic_Logo.TabStop = False
        '
        'lbl_Cont
        '
        Me.lbl_Cont.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cont.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cont.ForeColor = System.Drawing.Color.Red
        Me.lbl_Cont.Location = New System.Drawing.Point(110, 36)
        Me.lbl_Cont.Name = "lbl_Cont"
        Me.lbl_Cont.Size = New System.Drawing.Size(398, 47)
        Me.lbl_Cont.TabIndex = 3
        Me.lbl_Cont.Text = "Contest Italia ed"
        '
        'Lbl_Cont_1
        '
        Me.Lbl_Cont_1.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Cont_1.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cont_1.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Cont_1.Location = New System.Drawing.Point(124, 82)
        Me.Lbl_Cont_1.Name = "Lbl_Cont_1"
        Me.Lbl_Cont_1.Size = New System.Drawing.Size(384, 41)
        Me.Lbl_Cont_1.TabIndex = 4
        Me.Lbl_Cont_1.Text = "Italiani all'estero"
        '
        'lbl_Log
        '
        Me.lbl_Log.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Log.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Log.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Log.Location = New System.Drawing.Point(124, 140)
        Me.lbl_Log.Name = "lbl_Log"
        Me.lbl_Log.Size = New System.Drawing.Size(384, 60)
        Me.lbl_Log.TabIndex = 5
        '
        'btn_Fine
        '
        Me.btn_Fine.BackColor = System.Drawing.Color.White
        Me.btn_Fine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Fine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Fine.Location = New System.Drawing.Point(454, 216)
        Me.btn_Fine.Name = "btn_Fine"
        Me.btn_Fine.Size = New System.Drawing.Size(54, 54)
        Me.btn_Fine.TabIndex = 6
        Me.btn_Fine.Text = "Exit"
        Me.btn_Fine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Fine.UseVisualStyleBackColor = False
        '
        'tim_Clock
        '
        Me.tim_Clock.Interval = 1000
        '
        'tim_Situa
        '
        Me.tim_Situa.Interval = 500
        '
        'tim_Open
        '
        Me.tim_Open.Interval = 1500
        '
        'tim_Agg_Start
        '
        Me.tim_Agg_Start.Interval = 500
        '
        'frm_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 300)
        Me.Controls.Add(Me.btn_Fine)
        Me.Controls.Add(Me.lbl_Log)
        Me.Controls.Add(Me.Lbl_Cont_1)
        Me.Controls.Add(Me.lbl_Cont)
        Me.Controls.Add(Me.pic_Logo)
        Me.Controls.Add(Me.sts_Main)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frm_Main"
        Me.Text = "Contest Italia"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.sts_Main.ResumeLayout(False)
        Me.sts_Main.PerformLayout()
        CType(Me.pic_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents tsm_File As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Log_Ita As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Crea_Log As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Gest_Log As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Import As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Export As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Ftp_Send As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Esci As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Multi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GestioneMultilogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Anag As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Anag_User As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Anag_Int_Log As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Partecip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Impost As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Option As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Situa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sit_Si_Mst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sit_No_Mst As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Volume As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Uti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Backup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Restore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Auto_Agg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Agg_Man As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Indir_Util As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Guida As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm_Inf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sts_Main As System.Windows.Forms.StatusStrip
    Friend WithEvents tst_Reg As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tst_Int As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tst_Abil As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents pic_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Cont As System.Windows.Forms.Label
    Friend WithEvents Lbl_Cont_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Log As System.Windows.Forms.Label
    Friend WithEvents btn_Fine As System.Windows.Forms.Button
    Friend WithEvents tim_Clock As System.Windows.Forms.Timer
    Friend WithEvents tim_Situa As System.Windows.Forms.Timer
    Friend WithEvents tim_Open As System.Windows.Forms.Timer
    Friend WithEvents tim_Agg_Start As System.Windows.Forms.Timer
End Class
