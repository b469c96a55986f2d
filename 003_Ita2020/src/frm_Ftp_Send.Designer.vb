<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Ftp_Send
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Ftp_Send))
        Me.pic_1 = New System.Windows.Forms.PictureBox()
        Me.lbl_Sco = New System.Windows.Forms.Label()
        Me.lbl_Qso_Num = New System.Windows.Forms.Label()
        Me.lbl_Mo = New System.Windows.Forms.Label()
        Me.tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_Avvi = New System.Windows.Forms.Label()
        Me.lbl_Comm = New System.Windows.Forms.Label()
        Me.lbl_Sc = New System.Windows.Forms.Label()
        Me.lbl_Send_Num = New System.Windows.Forms.Label()
        Me.txt_Ema = New System.Windows.Forms.TextBox()
        Me.lbl_Ema = New System.Windows.Forms.Label()
        Me.lbl_Qso_T = New System.Windows.Forms.Label()
        Me.lbl_Nl = New System.Windows.Forms.Label()
        Me.rtb_Avv_Send = New System.Windows.Forms.RichTextBox()
        Me.lbl_Log_Use = New System.Windows.Forms.Label()
        Me.pgb_Stat = New System.Windows.Forms.ProgressBar()
        Me.lbl_Title_Ab = New System.Windows.Forms.Label()
        Me.tim_Pgb = New System.Windows.Forms.Timer(Me.components)
        Me.btn_Uscit = New System.Windows.Forms.Button()
        Me.rtb_Comment = New System.Windows.Forms.RichTextBox()
        Me.lbl_Spe = New System.Windows.Forms.Label()
        Me.btn_Send = New System.Windows.Forms.Button()
        Me.btn_Send_R = New System.Windows.Forms.Button()
        CType(Me.pic_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pic_1
        '
        Me.pic_1.BackColor = System.Drawing.Color.Transparent
        Me.pic_1.Location = New System.Drawing.Point(464, 243)
        Me.pic_1.Name = "pic_1"
        Me.pic_1.Size = New System.Drawing.Size(28, 28)
        Me.pic_1.TabIndex = 130
        Me.pic_1.TabStop = False
        '
        'lbl_Sco
        '
        Me.lbl_Sco.BackColor = System.Drawing.Color.White
        Me.lbl_Sco.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Sco.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sco.ForeColor = System.Drawing.Color.Red
        Me.lbl_Sco.Location = New System.Drawing.Point(365, 259)
        Me.lbl_Sco.Name = "lbl_Sco"
        Me.lbl_Sco.Size = New System.Drawing.Size(58, 22)
        Me.lbl_Sco.TabIndex = 123
        Me.lbl_Sco.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Qso_Num
        '
        Me.lbl_Qso_Num.BackColor = System.Drawing.Color.White
        Me.lbl_Qso_Num.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Qso_Num.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qso_Num.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Qso_Num.Location = New System.Drawing.Point(364, 299)
        Me.lbl_Qso_Num.Name = "lbl_Qso_Num"
        Me.lbl_Qso_Num.Size = New System.Drawing.Size(58, 26)
        Me.lbl_Qso_Num.TabIndex = 116
        Me.lbl_Qso_Num.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Mo
        '
        Me.lbl_Mo.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Mo.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Mo.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Mo.Location = New System.Drawing.Point(11, 252)
        Me.lbl_Mo.Name = "lbl_Mo"
        Me.lbl_Mo.Size = New System.Drawing.Size(58, 19)
        Me.lbl_Mo.TabIndex = 128
        Me.lbl_Mo.Text = "Modifica"
        Me.lbl_Mo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tim_Close
        '
        Me.tim_Close.Interval = 1000
        '
        'lbl_Avvi
        '
        Me.lbl_Avvi.BackColor = System.Drawing.Color.White
        Me.lbl_Avvi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avvi.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avvi.ForeColor = System.Drawing.Color.Red
        Me.lbl_Avvi.Location = New System.Drawing.Point(11, 171)
        Me.lbl_Avvi.Name = "lbl_Avvi"
        Me.lbl_Avvi.Size = New System.Drawing.Size(481, 25)
        Me.lbl_Avvi.TabIndex = 126
        Me.lbl_Avvi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl_Avvi.Visible = False
        '
        'lbl_Comm
        '
        Me.lbl_Comm.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Comm.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Comm.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Comm.Location = New System.Drawing.Point(72, 150)
        Me.lbl_Comm.Name = "lbl_Comm"
        Me.lbl_Comm.Size = New System.Drawing.Size(351, 19)
        Me.lbl_Comm.TabIndex = 125
        Me.lbl_Comm.Text = "Commento - Facoltativo"
        Me.lbl_Comm.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Sc
        '
        Me.lbl_Sc.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Sc.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Sc.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Sc.Location = New System.Drawing.Point(364, 241)
        Me.lbl_Sc.Name = "lbl_Sc"
        Me.lbl_Sc.Size = New System.Drawing.Size(59, 19)
        Me.lbl_Sc.TabIndex = 124
        Me.lbl_Sc.Text = "Score"
        Me.lbl_Sc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Send_Num
        '
        Me.lbl_Send_Num.BackColor = System.Drawing.Color.White
        Me.lbl_Send_Num.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Send_Num.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Send_Num.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Send_Num.Location = New System.Drawing.Point(311, 299)
        Me.lbl_Send_Num.Name = "lbl_Send_Num"
        Me.lbl_Send_Num.Size = New System.Drawing.Size(35, 26)
        Me.lbl_Send_Num.TabIndex = 121
        Me.lbl_Send_Num.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt_Ema
        '
        Me.txt_Ema.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_Ema.ForeColor = System.Drawing.Color.Blue
        Me.txt_Ema.Location = New System.Drawing.Point(80, 259)
        Me.txt_Ema.Name = "txt_Ema"
        Me.txt_Ema.Size = New System.Drawing.Size(266, 22)
        Me.txt_Ema.TabIndex = 109
        Me.txt_Ema.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl_Ema
        '
        Me.lbl_Ema.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Ema.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Ema.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Ema.Location = New System.Drawing.Point(80, 241)
        Me.lbl_Ema.Name = "lbl_Ema"
        Me.lbl_Ema.Size = New System.Drawing.Size(266, 19)
        Me.lbl_Ema.TabIndex = 119
        Me.lbl_Ema.Text = "Email per la risposta avvenuto ricevimento"
        Me.lbl_Ema.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Qso_T
        '
        Me.lbl_Qso_T.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Qso_T.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qso_T.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Qso_T.Location = New System.Drawing.Point(361, 283)
        Me.lbl_Qso_T.Name = "lbl_Qso_T"
        Me.lbl_Qso_T.Size = New System.Drawing.Size(62, 19)
        Me.lbl_Qso_T.TabIndex = 117
        Me.lbl_Qso_T.Text = "Qso"
        Me.lbl_Qso_T.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Nl
        '
        Me.lbl_Nl.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Nl.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Nl.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Nl.Location = New System.Drawing.Point(77, 283)
        Me.lbl_Nl.Name = "lbl_Nl"
        Me.lbl_Nl.Size = New System.Drawing.Size(225, 16)
        Me.lbl_Nl.TabIndex = 115
        Me.lbl_Nl.Text = "Nome Log in Uso"
        Me.lbl_Nl.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rtb_Avv_Send
        '
        Me.rtb_Avv_Send.BackColor = System.Drawing.Color.White
        Me.rtb_Avv_Send.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtb_Avv_Send.ForeColor = System.Drawing.Color.Blue
        Me.rtb_Avv_Send.Location = New System.Drawing.Point(11, 43)
        Me.rtb_Avv_Send.Name = "rtb_Avv_Send"
        Me.rtb_Avv_Send.ReadOnly = True
        Me.rtb_Avv_Send.Size = New System.Drawing.Size(481, 104)
        Me.rtb_Avv_Send.TabIndex = 114
        Me.rtb_Avv_Send.Text = ""
        '
        'lbl_Log_Use
        '
        Me.lbl_Log_Use.BackColor = System.Drawing.Color.White
        Me.lbl_Log_Use.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Log_Use.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Log_Use.ForeColor = System.Drawing.Color.Red
        Me.lbl_Log_Use.Location = New System.Drawing.Point(80, 299)
        Me.lbl_Log_Use.Name = "lbl_Log_Use"
        Me.lbl_Log_Use.Size = New System.Drawing.Size(221, 26)
        Me.lbl_Log_Use.TabIndex = 113
        Me.lbl_Log_Use.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'pgb_Stat
        '
        Me.pgb_Stat.Location = New System.Drawing.Point(11, 230)
        Me.pgb_Stat.Name = "pgb_Stat"
        Me.pgb_Stat.Size = New System.Drawing.Size(482, 7)
        Me.pgb_Stat.TabIndex = 112
        Me.pgb_Stat.Visible = False
        '
        'lbl_Title_Ab
        '
        Me.lbl_Title_Ab.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Title_Ab.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Title_Ab.ForeColor = System.Drawing.Color.Red
        Me.lbl_Title_Ab.Location = New System.Drawing.Point(13, 4)
        Me.lbl_Title_Ab.Name = "lbl_Title_Ab"
        Me.lbl_Title_Ab.Size = New System.Drawing.Size(480, 40)
        Me.lbl_Title_Ab.TabIndex = 111
        Me.lbl_Title_Ab.Text = "Invio Log al Contest Manager"
        Me.lbl_Title_Ab.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tim_Pgb
        '
        Me.tim_Pgb.Interval = 50
        '
        'btn_Uscit
        '
        Me.btn_Uscit.BackColor = System.Drawing.Color.White
        Me.btn_Uscit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Uscit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Uscit.Location = New System.Drawing.Point(439, 272)
        Me.btn_Uscit.Name = "btn_Uscit"
        Me.btn_Uscit.Size = New System.Drawing.Size(54, 54)
        Me.btn_Uscit.TabIndex = 110
        Me.btn_Uscit.Text = "Uscita"
        Me.btn_Uscit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Uscit.UseVisualStyleBackColor = False
        '
        'rtb_Comment
        '
        Me.rtb_Comment.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtb_Comment.ForeColor = System.Drawing.Color.Blue
        Me.rtb_Comment.Location = New System.Drawing.Point(11, 169)
        Me.rtb_Comment.Name = "rtb_Comment"
        Me.rtb_Comment.Size = New System.Drawing.Size(481, 57)
        Me.rtb_Comment.TabIndex = 122
        Me.rtb_Comment.Text = ""
        '
        'lbl_Spe
        '
        Me.lbl_Spe.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Spe.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Spe.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Spe.Location = New System.Drawing.Point(305, 283)
        Me.lbl_Spe.Name = "lbl_Spe"
        Me.lbl_Spe.Size = New System.Drawing.Size(47, 16)
        Me.lbl_Spe.TabIndex = 129
        Me.lbl_Spe.Text = "Inviato"
        Me.lbl_Spe.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Send
        '
        Me.btn_Send.BackColor = System.Drawing.Color.White
        Me.btn_Send.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Send.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Send.Location = New System.Drawing.Point(12, 272)
        Me.btn_Send.Name = "btn_Send"
        Me.btn_Send.Size = New System.Drawing.Size(54, 54)
        Me.btn_Send.TabIndex = 120
        Me.btn_Send.Text = "Log"
        Me.btn_Send.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Send.UseVisualStyleBackColor = False
        '
        'btn_Send_R
        '
        Me.btn_Send_R.BackColor = System.Drawing.Color.Orange
        Me.btn_Send_R.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Send_R.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Send_R.Location = New System.Drawing.Point(11, 273)
        Me.btn_Send_R.Name = "btn_Send_R"
        Me.btn_Send_R.Size = New System.Drawing.Size(54, 54)
        Me.btn_Send_R.TabIndex = 118
        Me.btn_Send_R.Text = "Log"
        Me.btn_Send_R.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Send_R.UseVisualStyleBackColor = False
        Me.btn_Send_R.Visible = False
        '
        'frm_Ftp_Send
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 330)
        Me.Controls.Add(Me.pic_1)
        Me.Controls.Add(Me.lbl_Sco)
        Me.Controls.Add(Me.lbl_Qso_Num)
        Me.Controls.Add(Me.lbl_Mo)
        Me.Controls.Add(Me.lbl_Avvi)
        Me.Controls.Add(Me.lbl_Comm)
        Me.Controls.Add(Me.lbl_Sc)
        Me.Controls.Add(Me.lbl_Send_Num)
        Me.Controls.Add(Me.txt_Ema)
        Me.Controls.Add(Me.lbl_Ema)
        Me.Controls.Add(Me.lbl_Qso_T)
        Me.Controls.Add(Me.lbl_Nl)
        Me.Controls.Add(Me.rtb_Avv_Send)
        Me.Controls.Add(Me.lbl_Log_Use)
        Me.Controls.Add(Me.pgb_Stat)
        Me.Controls.Add(Me.lbl_Title_Ab)
        Me.Controls.Add(Me.btn_Uscit)
        Me.Controls.Add(Me.rtb_Comment)
        Me.Controls.Add(Me.lbl_Spe)
        Me.Controls.Add(Me.btn_Send)
        Me.Controls.Add(Me.btn_Send_R)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Ftp_Send"
        Me.Text = "frm_Ftp_Send"
        CType(Me.pic_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pic_1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Sco As System.Windows.Forms.Label
    Friend WithEvents lbl_Qso_Num As System.Windows.Forms.Label
    Friend WithEvents lbl_Mo As System.Windows.Forms.Label
    Friend WithEvents tim_Close As System.Windows.Forms.Timer
    Friend WithEvents lbl_Avvi As System.Windows.Forms.Label
    Friend WithEvents lbl_Comm As System.Windows.Forms.Label
    Friend WithEvents lbl_Sc As System.Windows.Forms.Label
    Friend WithEvents lbl_Send_Num As System.Windows.Forms.Label
    Friend WithEvents txt_Ema As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Ema As System.Windows.Forms.Label
    Friend WithEvents lbl_Qso_T As System.Windows.Forms.Label
    Friend WithEvents lbl_Nl As System.Windows.Forms.Label
    Friend WithEvents rtb_Avv_Send As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_Log_Use As System.Windows.Forms.Label
    Friend WithEvents pgb_Stat As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_Title_Ab As System.Windows.Forms.Label
    Friend WithEvents tim_Pgb As System.Windows.Forms.Timer
    Friend WithEvents btn_Uscit As System.Windows.Forms.Button
    Friend WithEvents rtb_Comment As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_Spe As System.Windows.Forms.Label
    Friend WithEvents btn_Send As System.Windows.Forms.Button
    Friend WithEvents btn_Send_R As System.Windows.Forms.Button
End Class
