<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Info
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Info))
        Me.lbl_Version = New System.Windows.Forms.Label()
        Me.lbl_Tim_End = New System.Windows.Forms.Label()
        Me.lbl_In_1 = New System.Windows.Forms.Label()
        Me.tim_Exit = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_Tim_In = New System.Windows.Forms.Label()
        Me.lbl_agg = New System.Windows.Forms.Label()
        Me.lbl_Fin_1 = New System.Windows.Forms.Label()
        Me.lbl_So = New System.Windows.Forms.Label()
        Me.lbl_Copy = New System.Windows.Forms.Label()
        Me.lbl_Regist = New System.Windows.Forms.Label()
        Me.pic_Ini = New System.Windows.Forms.PictureBox()
        Me.btn_Exi = New System.Windows.Forms.Button()
        Me.Pic_Logo = New System.Windows.Forms.PictureBox()
        Me.lbl_Cont = New System.Windows.Forms.Label()
        Me.Lbl_Cont_1 = New System.Windows.Forms.Label()
        CType(Me.pic_Ini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_Version
        '
        Me.lbl_Version.AutoSize = True
        Me.lbl_Version.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Version.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Version.Location = New System.Drawing.Point(122, 95)
        Me.lbl_Version.Name = "lbl_Version"
        Me.lbl_Version.Size = New System.Drawing.Size(34, 16)
        Me.lbl_Version.TabIndex = 94
        Me.lbl_Version.Text = "Vers."
        '
        'lbl_Tim_End
        '
        Me.lbl_Tim_End.AutoSize = True
        Me.lbl_Tim_End.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tim_End.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tim_End.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tim_End.Location = New System.Drawing.Point(210, 193)
        Me.lbl_Tim_End.Name = "lbl_Tim_End"
        Me.lbl_Tim_End.Size = New System.Drawing.Size(31, 16)
        Me.lbl_Tim_End.TabIndex = 102
        Me.lbl_Tim_End.Text = "Fine"
        '
        'lbl_In_1
        '
        Me.lbl_In_1.AutoSize = True
        Me.lbl_In_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_In_1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_In_1.Location = New System.Drawing.Point(9, 193)
        Me.lbl_In_1.Name = "lbl_In_1"
        Me.lbl_In_1.Size = New System.Drawing.Size(30, 16)
        Me.lbl_In_1.TabIndex = 99
        Me.lbl_In_1.Text = "Start"
        '
        'tim_Exit
        '
        Me.tim_Exit.Interval = 10000
        '
        'lbl_Tim_In
        '
        Me.lbl_Tim_In.AutoSize = True
        Me.lbl_Tim_In.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tim_In.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tim_In.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Tim_In.Location = New System.Drawing.Point(40, 193)
        Me.lbl_Tim_In.Name = "lbl_Tim_In"
        Me.lbl_Tim_In.Size = New System.Drawing.Size(37, 16)
        Me.lbl_Tim_In.TabIndex = 101
        Me.lbl_Tim_In.Text = "Inizio"
        '
        'lbl_agg
        '
        Me.lbl_agg.AutoSize = True
        Me.lbl_agg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_agg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_agg.ForeColor = System.Drawing.Color.Black
        Me.lbl_agg.Location = New System.Drawing.Point(122, 158)
        Me.lbl_agg.Name = "lbl_agg"
        Me.lbl_agg.Size = New System.Drawing.Size(33, 16)
        Me.lbl_agg.TabIndex = 100
        Me.lbl_agg.Text = "Agg"
        '
        'lbl_Fin_1
        '
        Me.lbl_Fin_1.AutoSize = True
        Me.lbl_Fin_1.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Fin_1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Fin_1.Location = New System.Drawing.Point(176, 193)
        Me.lbl_Fin_1.Name = "lbl_Fin_1"
        Me.lbl_Fin_1.Size = New System.Drawing.Size(30, 16)
        Me.lbl_Fin_1.TabIndex = 98
        Me.lbl_Fin_1.Text = "Stop"
        '
        'lbl_So
        '
        Me.lbl_So.AutoSize = True
        Me.lbl_So.BackColor = System.Drawing.Color.Transparent
        Me.lbl_So.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_So.Location = New System.Drawing.Point(122, 115)
        Me.lbl_So.Name = "lbl_So"
        Me.lbl_So.Size = New System.Drawing.Size(27, 16)
        Me.lbl_So.TabIndex = 97
        Me.lbl_So.Text = "S.O"
        '
        'lbl_Copy
        '
        Me.lbl_Copy.AutoSize = True
        Me.lbl_Copy.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Copy.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Copy.Location = New System.Drawing.Point(12, 255)
        Me.lbl_Copy.Name = "lbl_Copy"
        Me.lbl_Copy.Size = New System.Drawing.Size(32, 16)
        Me.lbl_Copy.TabIndex = 95
        Me.lbl_Copy.Text = "Copy"
        '
        'lbl_Regist
        '
        Me.lbl_Regist.AutoSize = True
        Me.lbl_Regist.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Regist.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Regist.Location = New System.Drawing.Point(122, 135)
        Me.lbl_Regist.Name = "lbl_Regist"
        Me.lbl_Regist.Size = New System.Drawing.Size(29, 16)
        Me.lbl_Regist.TabIndex = 96
        Me.lbl_Regist.Text = "Reg"
        '
        'pic_Ini
        '
        Me.pic_Ini.Location = New System.Drawing.Point(12, 2)
        Me.pic_Ini.Name = "pic_Ini"
        Me.pic_Ini.Size = New System.Drawing.Size(87, 177)
        Me.pic_Ini.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_Ini.TabIndex = 91
        Me.pic_Ini.TabStop = False
        '
        'btn_Exi
        '
        Me.btn_Exi.BackColor = System.Drawing.Color.White
        Me.btn_Exi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Exi.Location = New System.Drawing.Point(439, 217)
        Me.btn_Exi.Name = "btn_Exi"
        Me.btn_Exi.Size = New System.Drawing.Size(54, 54)
        Me.btn_Exi.TabIndex = 90
        Me.btn_Exi.Text = "Exit"
        Me.btn_Exi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Exi.UseVisualStyleBackColor = False
        '
        'Pic_Logo
        '
        Me.Pic_Logo.BackColor = System.Drawing.Color.Transparent
        Me.Pic_Logo.Location = New System.Drawing.Point(346, 67)
        Me.Pic_Logo.Name = "Pic_Logo"
        Me.Pic_Logo.Size = New System.Drawing.Size(143, 142)
        Me.Pic_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Logo.TabIndex = 103
        Me.Pic_Logo.TabStop = False
        '
        'lbl_Cont
        '
        Me.lbl_Cont.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Cont.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Cont.ForeColor = System.Drawing.Color.Red
        Me.lbl_Cont.Location = New System.Drawing.Point(105, 5)
        Me.lbl_Cont.Name = "lbl_Cont"
        Me.lbl_Cont.Size = New System.Drawing.Size(388, 47)
        Me.lbl_Cont.TabIndex = 105
        Me.lbl_Cont.Text = "Contest"
        '
        'Lbl_Cont_1
        '
        Me.Lbl_Cont_1.BackColor = System.Drawing.Color.Transparent
        Me.Lbl_Cont_1.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl_Cont_1.ForeColor = System.Drawing.Color.Red
        Me.Lbl_Cont_1.Location = New System.Drawing.Point(119, 46)
        Me.Lbl_Cont_1.Name = "Lbl_Cont_1"
        Me.Lbl_Cont_1.Size = New System.Drawing.Size(224, 41)
        Me.Lbl_Cont_1.TabIndex = 104
        Me.Lbl_Cont_1.Text = "Italia "
        '
        'frm_Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 277)
        Me.Controls.Add(Me.lbl_Cont)
        Me.Controls.Add(Me.Lbl_Cont_1)
        Me.Controls.Add(Me.Pic_Logo)
        Me.Controls.Add(Me.lbl_Version)
        Me.Controls.Add(Me.lbl_Tim_End)
        Me.Controls.Add(Me.lbl_In_1)
        Me.Controls.Add(Me.lbl_Tim_In)
        Me.Controls.Add(Me.lbl_agg)
        Me.Controls.Add(Me.lbl_Fin_1)
        Me.Controls.Add(Me.lbl_So)
        Me.Controls.Add(Me.lbl_Copy)
        Me.Controls.Add(Me.lbl_Regist)
        Me.Controls.Add(Me.pic_Ini)
        Me.Controls.Add(Me.btn_Exi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Info"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Info"
        CType(Me.pic_Ini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl_Version As System.Windows.Forms.Label
    Friend WithEvents lbl_Tim_End As System.Windows.Forms.Label
    Friend WithEvents lbl_In_1 As System.Windows.Forms.Label
    Friend WithEvents tim_Exit As System.Windows.Forms.Timer
    Friend WithEvents lbl_Tim_In As System.Windows.Forms.Label
    Friend WithEvents lbl_agg As System.Windows.Forms.Label
    Friend WithEvents lbl_Fin_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_So As System.Windows.Forms.Label
    Friend WithEvents lbl_Copy As System.Windows.Forms.Label
    Friend WithEvents lbl_Regist As System.Windows.Forms.Label
    Friend WithEvents pic_Ini As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Exi As System.Windows.Forms.Button
    Friend WithEvents Pic_Logo As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_Cont As System.Windows.Forms.Label
    Friend WithEvents Lbl_Cont_1 As System.Windows.Forms.Label
End Class
