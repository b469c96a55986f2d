<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Init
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Init))
        Me.lbl_Version = New System.Windows.Forms.Label()
        Me.lbl_Tim_End = New System.Windows.Forms.Label()
        Me.lbl_Tim_In = New System.Windows.Forms.Label()
        Me.lbl_agg = New System.Windows.Forms.Label()
        Me.lbl_In_1 = New System.Windows.Forms.Label()
        Me.lbl_Cont = New System.Windows.Forms.Label()
        Me.lbl_Fin_1 = New System.Windows.Forms.Label()
        Me.lbl_So = New System.Windows.Forms.Label()
        Me.lbl_Copy = New System.Windows.Forms.Label()
        Me.lbl_Regist = New System.Windows.Forms.Label()
        Me.tn_Exi = New System.Windows.Forms.Button()
        Me.tim_Exit = New System.Windows.Forms.Timer(Me.components)
        Me.Lbl_Cont_1 = New System.Windows.Forms.Label()
        Me.pic_Ini = New System.Windows.Forms.PictureBox()
        Me.lbl_Day = New System.Windows.Forms.Label()
        Me.lbl_Desc = New System.Windows.Forms.Label()
        CType(Me.pic_Ini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_Version
        '
        Me.lbl_Version.AutoSize = True
        Me.lbl_Version.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Version.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Version.Location = New System.Drawing.Point(102, 97)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(36, 15)
        Me.lbl_Version.TabIndex = 81
        Me.lbl_Version.Text = "Vers."
        '
        'lbl_Tim_End
        '
        Me.lbl_Tim_End.AutoSize = True
        Me.lbl_Tim_End.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tim_End.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tim_End.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tim_End.Location = New System.Drawing.Point(207, 200)
        Me.lbl_Tim_End.Name = "lbl_Tim_End"
        Me.lbl_Tim_End.Size = New System.Drawing.Size(31, 16)
        Me.lbl_Tim_End.TabIndex = 89
        Me.lbl_Tim_End.Text = "Fine"
        '
        'lbl_Tim_In
        '
        Me.lbl_Tim_In.AutoSize = True
        Me.lbl_Tim_In.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tim_In.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tim_In.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tim_In.Location = New System.Drawing.Point(32, 200)
        Me.lbl_Tim_In.Name = "lbl_Tim_In"
        Me.lbl_Tim_In.Size = New System.Drawing.Size(37, 16)
        Me.lbl_Tim_In.TabIndex = 88
        Me.lbl_Tim_In.Text = "Inizio"
        '
        'lbl_agg
        '
        Me.lbl_agg.AutoSize = True
        Me.lbl_agg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_agg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_agg.ForeColor = System.Drawing.Color.Black
        Me.lbl_agg.Location = New System.Drawing.Point(102, 160)
        Me.lbl_agg.Name = "lbl_agg"
        Me.lbl_agg.Size = New System.Drawing.Size(29, 15)
        Me.lbl_agg.TabIndex = 87
        Me.lbl_agg.Text = "Agg"
        '
        'lbl_In_1
        '
        Me.lbl_In_1.AutoSize = True
        Me.lbl_In_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_In_1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_In_1.Location = New System.Drawing.Point(0, 200)
        Me.lbl_In_1.Name = "lbl_In_1"
        Me.lbl_In_1.Size = New System.Drawing.Size(30, 16)
        Me.lbl_In_1.TabIndex = 86
        Me.lbl_In_1.Text = "Start"
        '
        'lbl_Cont
        '
        Me.lbl_Cont.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cont.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cont.ForeColor = System.Drawing.Color.Red
        Me.lbl_Cont.Location = New System.Drawing.Point(96, 4)
        Me.lbl_Cont.Name = "lbl_Cont"
        Me.lbl_Cont.Size = New System.Drawing.Size(279, 47)
        Me.lbl_Cont.TabIndex = 80
        Me.lbl_Cont.Text = "Contest"
        '
        'lbl_Fin_1
        '
        Me.lbl_Fin_1.AutoSize = True
        Me.lbl_Fin_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Fin_1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Fin_1.Location = New System.Drawing.Point(176, 200)
        Me.lbl_Fin_1.Name = "lbl_Fin_1"
        Me.lbl_Fin_1.Size = New System.Drawing.Size(30, 16)
        Me.lbl_Fin_1.TabIndex = 85
        Me.lbl_Fin_1.Text = "Stop"
        '
        'lbl_So
        '
        Me.lbl_So.AutoSize = True
        Me.lbl_So.BackColor = System.Drawing.Color.Transparent
        Me.lbl_So.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_So.Location = New System.Drawing.Point(102, 117)
        Me.lbl_So.Name = "lbl_So"
        Me.lbl_So.Size = New System.Drawing.Size(26, 16)
        Me.lbl_So.TabIndex = 84
        Me.lbl_So.Text = "S.O"
        '
        'lbl_Copy
        '
        Me.lbl_Copy.AutoSize = True
        Me.lbl_Copy.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Copy.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Copy.Location = New System.Drawing.Point(0, 224)
        Me.lbl_Copy.Name = "lbl_Copy"
        Me.lbl_Copy.Size = New System.Drawing.Size(32, 16)
        Me.lbl_Copy.TabIndex = 82
        Me.lbl_Copy.Text = "Copy"
        '
        'lbl_Regist
        '
        Me.lbl_Regist.AutoSize = True
        Me.lbl_Regist.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Regist.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Regist.Location = New System.Drawing.Point(102, 137)
        Me.lbl_Regist.Name = "lbl_Regist"
        Me.lbl_Regist.Size = New System.Drawing.Size(26, 16)
        Me.lbl_Regist.TabIndex = 83
        Me.lbl_Regist.Text = "Reg"
        '
        'tn_Exi
        '
        Me.tn_Exi.BackColor = System.Drawing.Color.White
        Me.tn_Exi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tn_Exi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tn_Exi.Location = New System.Drawing.Point(353, 183)
        Me.tn_Exi.Name = "tn_Exi"
        Me.tn_Exi.Size = New System.Drawing.Size(54, 54)
        Me.tn_Exi.TabIndex = 77
        Me.tn_Exi.Text = "Exit"
        Me.tn_Exi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.tn_Exi.UseVisualStyleBackColor = False
        '
        'tim_Exit
        '
        Me.tim_Exit.Interval = 4000
        '
        'Lbl_Cont_1
        '
        Me.Lbl_Cont_1.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Cont_1.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cont_1.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Cont_1.Location = New System.Drawing.Point(110, 45)
        Me.Lbl_Cont_1.Name = "Lbl_Cont_1"
        Me.Lbl_Cont_1.Size = New System.Drawing.Size(297, 41)
        Me.Lbl_Cont_1.TabIndex = 79
        Me.Lbl_Cont_1.Text = "Italia "
        '
        'pic_Ini
        '
        Me.pic_Ini.Location = New System.Drawing.Point(12, 9)
        Me.pic_Ini.Name = "pic_Ini"
        Me.pic_Ini.Size = New System.Drawing.Size(78, 166)
        Me.pic_Ini.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Ini.TabIndex = 78
        Me.pic_Ini.TabStop = False
        '
        'lbl_Day
        '
        Me.lbl_Day.BackColor = System.Drawing.Color.White
        Me.lbl_Day.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Day.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Day.ForeColor = System.Drawing.Color.Red
        Me.lbl_Day.Location = New System.Drawing.Point(353, 146)
        Me.lbl_Day.Name = "lbl_Day"
        Me.lbl_Day.Size = New System.Drawing.Size(52, 36)
        Me.lbl_Day.TabIndex = 90
        Me.lbl_Day.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Day.Visible = False
        '
        'lbl_Desc
        '
        Me.lbl_Desc.AutoSize = True
        Me.lbl_Desc.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Desc.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Desc.Location = New System.Drawing.Point(363, 125)
        Me.lbl_Desc.Name = "lbl_Desc"
        Me.lbl_Desc.Size = New System.Drawing.Size(37, 16)
        Me.lbl_Desc.TabIndex = 91
        Me.lbl_Desc.Text = "Giorni"
        Me.lbl_Desc.Visible = False
        '
        'frm_Init
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(417, 246)
        Me.Controls.Add(Me.lbl_Desc)
        Me.Controls.Add(Me.lbl_Day)
        Me.Controls.Add(Me.lbl_Version)
        Me.Controls.Add(Me.lbl_Tim_End)
        Me.Controls.Add(Me.lbl_Tim_In)
        Me.Controls.Add(Me.lbl_agg)
        Me.Controls.Add(Me.lbl_In_1)
        Me.Controls.Add(Me.lbl_Cont)
        Me.Controls.Add(Me.lbl_Fin_1)
        Me.Controls.Add(Me.lbl_So)
        Me.Controls.Add(Me.lbl_Copy)
        Me.Controls.Add(Me.lbl_Regist)
        Me.Controls.Add(Me.pic_Ini)
        Me.Controls.Add(Me.tn_Exi)
        Me.Controls.Add(Me.Lbl_Cont_1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Init"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Init"
        CType(Me.pic_Ini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents lbl_Tim_End As System.Windows.Forms.Label
    Friend WithEvents lbl_Tim_In As System.Windows.Forms.Label
    Friend WithEvents lbl_agg As System.Windows.Forms.Label
    Friend WithEvents lbl_In_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Cont As System.Windows.Forms.Label
    Friend WithEvents lbl_Fin_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_So As System.Windows.Forms.Label
    Friend WithEvents lbl_Copy As System.Windows.Forms.Label
    Friend WithEvents lbl_Regist As System.Windows.Forms.Label
    Friend WithEvents pic_Ini As System.Windows.Forms.PictureBox
    Friend WithEvents tn_Exi As System.Windows.Forms.Button
    Friend WithEvents tim_Exit As System.Windows.Forms.Timer
    Friend WithEvents Lbl_Cont_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Day As System.Windows.Forms.Label
    Friend WithEvents lbl_Desc As System.Windows.Forms.Label
End Class
