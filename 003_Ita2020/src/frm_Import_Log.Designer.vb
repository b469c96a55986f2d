<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Import_Log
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Import_Log))
        Me.lbl_02 = New System.Windows.Forms.Label
        Me.lbl_01 = New System.Windows.Forms.Label
        Me.btn_Log = New System.Windows.Forms.Button
        Me.lbl_Num_Log = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btn_Clear = New System.Windows.Forms.Button
        Me.lbl_Np = New System.Windows.Forms.Label
        Me.lbl_Nome_Log = New System.Windows.Forms.Label
        Me.lbl_Avvi_Imp = New System.Windows.Forms.Label
        Me.rtb_Log = New System.Windows.Forms.RichTextBox
        Me.btn_Find = New System.Windows.Forms.Button
        Me.btn_Exi = New System.Windows.Forms.Button
        Me.lbl_Num_Rec = New System.Windows.Forms.Label
        Me.lbl_Rec = New System.Windows.Forms.Label
        Me.pgb_Stato = New System.Windows.Forms.ProgressBar
        Me.lbl_Imp = New System.Windows.Forms.Label
        Me.btn_Imp = New System.Windows.Forms.Button
        Me.ofd_Imp = New System.Windows.Forms.OpenFileDialog
        Me.lbl_Tit_Im = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl_02
        '
        Me.lbl_02.AutoSize = True
        Me.lbl_02.BackColor = System.Drawing.Color.Transparent
        Me.lbl_02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_02.Location = New System.Drawing.Point(140, 274)
        Me.lbl_02.Name = "lbl_02"
        Me.lbl_02.Size = New System.Drawing.Size(60, 13)
        Me.lbl_02.TabIndex = 587
        Me.lbl_02.Text = "Importato"
        Me.lbl_02.Visible = False
        '
        'lbl_01
        '
        Me.lbl_01.AutoSize = True
        Me.lbl_01.BackColor = System.Drawing.Color.Transparent
        Me.lbl_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_01.Location = New System.Drawing.Point(140, 248)
        Me.lbl_01.Name = "lbl_01"
        Me.lbl_01.Size = New System.Drawing.Size(60, 13)
        Me.lbl_01.TabIndex = 586
        Me.lbl_01.Text = "Importato"
        Me.lbl_01.Visible = False
        '
        'btn_Log
        '
        Me.btn_Log.BackColor = System.Drawing.Color.White
        Me.btn_Log.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Log.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Log.Location = New System.Drawing.Point(231, 241)
        Me.btn_Log.Name = "btn_Log"
        Me.btn_Log.Size = New System.Drawing.Size(54, 54)
        Me.btn_Log.TabIndex = 585
        Me.btn_Log.Text = "Log"
        Me.btn_Log.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Log.UseVisualStyleBackColor = False
        Me.btn_Log.Visible = False
        '
        'lbl_Num_Log
        '
        Me.lbl_Num_Log.BackColor = System.Drawing.Color.White
        Me.lbl_Num_Log.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Num_Log.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num_Log.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Num_Log.Location = New System.Drawing.Point(96, 241)
        Me.lbl_Num_Log.Name = "lbl_Num_Log"
        Me.lbl_Num_Log.Size = New System.Drawing.Size(38, 20)
        Me.lbl_Num_Log.TabIndex = 584
        Me.lbl_Num_Log.Text = "0"
        Me.lbl_Num_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(13, 241)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 20)
        Me.Label2.TabIndex = 583
        Me.Label2.Text = "Log N."
        '
        'btn_Clear
        '
        Me.btn_Clear.BackColor = System.Drawing.Color.White
        Me.btn_Clear.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clear.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Clear.Location = New System.Drawing.Point(351, 241)
        Me.btn_Clear.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btn_Clear.Name = "btn_Clear"
        Me.btn_Clear.Size = New System.Drawing.Size(54, 54)
        Me.btn_Clear.TabIndex = 582
        Me.btn_Clear.Text = "Clear"
        Me.btn_Clear.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Clear.UseVisualStyleBackColor = False
        '
        'lbl_Np
        '
        Me.lbl_Np.AutoSize = True
        Me.lbl_Np.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Np.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Np.Location = New System.Drawing.Point(196, 177)
        Me.lbl_Np.Name = "lbl_Np"
        Me.lbl_Np.Size = New System.Drawing.Size(129, 13)
        Me.lbl_Np.TabIndex = 581
        Me.lbl_Np.Text = "Nome e Percorso Log"
        '
        'lbl_Nome_Log
        '
        Me.lbl_Nome_Log.BackColor = System.Drawing.Color.White
        Me.lbl_Nome_Log.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Nome_Log.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Nome_Log.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Nome_Log.Location = New System.Drawing.Point(13, 191)
        Me.lbl_Nome_Log.Name = "lbl_Nome_Log"
        Me.lbl_Nome_Log.Size = New System.Drawing.Size(510, 18)
        Me.lbl_Nome_Log.TabIndex = 580
        Me.lbl_Nome_Log.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Avvi_Imp
        '
        Me.lbl_Avvi_Imp.BackColor = System.Drawing.Color.White
        Me.lbl_Avvi_Imp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avvi_Imp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avvi_Imp.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avvi_Imp.Location = New System.Drawing.Point(12, 50)
        Me.lbl_Avvi_Imp.Name = "lbl_Avvi_Imp"
        Me.lbl_Avvi_Imp.Size = New System.Drawing.Size(239, 113)
        Me.lbl_Avvi_Imp.TabIndex = 579
        Me.lbl_Avvi_Imp.Text = "Avvisi"
        Me.lbl_Avvi_Imp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'rtb_Log
        '
        Me.rtb_Log.BackColor = System.Drawing.Color.White
        Me.rtb_Log.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtb_Log.Location = New System.Drawing.Point(257, 50)
        Me.rtb_Log.Name = "rtb_Log"
        Me.rtb_Log.ReadOnly = True
        Me.rtb_Log.Size = New System.Drawing.Size(267, 113)
        Me.rtb_Log.TabIndex = 578
        Me.rtb_Log.Text = ""
        '
        'btn_Find
        '
        Me.btn_Find.BackColor = System.Drawing.Color.White
        Me.btn_Find.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Find.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Find.Location = New System.Drawing.Point(292, 241)
        Me.btn_Find.Name = "btn_Find"
        Me.btn_Find.Size = New System.Drawing.Size(54, 54)
        Me.btn_Find.TabIndex = 577
        Me.btn_Find.Text = "Cerca"
        Me.btn_Find.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Find.UseVisualStyleBackColor = False
        '
        'btn_Exi
        '
        Me.btn_Exi.BackColor = System.Drawing.Color.White
        Me.btn_Exi.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Exi.Location = New System.Drawing.Point(471, 241)
        Me.btn_Exi.Name = "btn_Exi"
        Me.btn_Exi.Size = New System.Drawing.Size(54, 54)
        Me.btn_Exi.TabIndex = 576
        Me.btn_Exi.Text = "Exit"
        Me.btn_Exi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Exi.UseVisualStyleBackColor = False
        '
        'lbl_Num_Rec
        '
        Me.lbl_Num_Rec.BackColor = System.Drawing.Color.White
        Me.lbl_Num_Rec.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Num_Rec.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Num_Rec.ForeColor = System.Drawing.Color.Red
        Me.lbl_Num_Rec.Location = New System.Drawing.Point(96, 271)
        Me.lbl_Num_Rec.Name = "lbl_Num_Rec"
        Me.lbl_Num_Rec.Size = New System.Drawing.Size(38, 20)
        Me.lbl_Num_Rec.TabIndex = 575
        Me.lbl_Num_Rec.Text = "0"
        Me.lbl_Num_Rec.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Rec
        '
        Me.lbl_Rec.BackColor = System.Drawing.Color.White
        Me.lbl_Rec.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rec.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rec.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Rec.Location = New System.Drawing.Point(13, 271)
        Me.lbl_Rec.Name = "lbl_Rec"
        Me.lbl_Rec.Size = New System.Drawing.Size(83, 20)
        Me.lbl_Rec.TabIndex = 574
        Me.lbl_Rec.Text = "Record N."
        '
        'pgb_Stato
        '
        Me.pgb_Stato.BackColor = System.Drawing.Color.Blue
        Me.pgb_Stato.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.pgb_Stato.Location = New System.Drawing.Point(13, 166)
        Me.pgb_Stato.Name = "pgb_Stato"
        Me.pgb_Stato.Size = New System.Drawing.Size(511, 8)
        Me.pgb_Stato.TabIndex = 572
        Me.pgb_Stato.Visible = False
        '
        'lbl_Imp
        '
        Me.lbl_Imp.BackColor = System.Drawing.Color.White
        Me.lbl_Imp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Imp.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Imp.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Imp.Location = New System.Drawing.Point(13, 215)
        Me.lbl_Imp.Name = "lbl_Imp"
        Me.lbl_Imp.Size = New System.Drawing.Size(510, 18)
        Me.lbl_Imp.TabIndex = 573
        Me.lbl_Imp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Imp
        '
        Me.btn_Imp.BackColor = System.Drawing.Color.White
        Me.btn_Imp.Enabled = False
        Me.btn_Imp.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Imp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Imp.Location = New System.Drawing.Point(412, 241)
        Me.btn_Imp.Name = "btn_Imp"
        Me.btn_Imp.Size = New System.Drawing.Size(54, 54)
        Me.btn_Imp.TabIndex = 570
        Me.btn_Imp.Text = "Importa"
        Me.btn_Imp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Imp.UseVisualStyleBackColor = False
        '
        'ofd_Imp
        '
        Me.ofd_Imp.DefaultExt = "exp"
        Me.ofd_Imp.FileName = "*.exp"
        '
        'lbl_Tit_Im
        '
        Me.lbl_Tit_Im.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Im.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Im.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Im.Location = New System.Drawing.Point(1, 0)
        Me.lbl_Tit_Im.Name = "lbl_Tit_Im"
        Me.lbl_Tit_Im.Size = New System.Drawing.Size(535, 47)
        Me.lbl_Tit_Im.TabIndex = 571
        Me.lbl_Tit_Im.Text = "Importa Log"
        Me.lbl_Tit_Im.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm_Import_Log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 303)
        Me.Controls.Add(Me.lbl_02)
        Me.Controls.Add(Me.lbl_01)
        Me.Controls.Add(Me.btn_Log)
        Me.Controls.Add(Me.lbl_Num_Log)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btn_Clear)
        Me.Controls.Add(Me.lbl_Np)
        Me.Controls.Add(Me.lbl_Nome_Log)
        Me.Controls.Add(Me.lbl_Avvi_Imp)
        Me.Controls.Add(Me.rtb_Log)
        Me.Controls.Add(Me.btn_Find)
        Me.Controls.Add(Me.btn_Exi)
        Me.Controls.Add(Me.lbl_Num_Rec)
        Me.Controls.Add(Me.lbl_Rec)
        Me.Controls.Add(Me.pgb_Stato)
        Me.Controls.Add(Me.lbl_Imp)
        Me.Controls.Add(Me.btn_Imp)
        Me.Controls.Add(Me.lbl_Tit_Im)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_Import_Log"
        Me.Text = "Importa Log"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_01 As System.Windows.Forms.Label
    Friend WithEvents btn_Log As System.Windows.Forms.Button
    Friend WithEvents lbl_Num_Log As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_Clear As System.Windows.Forms.Button
    Friend WithEvents lbl_Np As System.Windows.Forms.Label
    Friend WithEvents lbl_Nome_Log As System.Windows.Forms.Label
    Friend WithEvents lbl_Avvi_Imp As System.Windows.Forms.Label
    Friend WithEvents rtb_Log As System.Windows.Forms.RichTextBox
    Friend WithEvents btn_Find As System.Windows.Forms.Button
    Friend WithEvents btn_Exi As System.Windows.Forms.Button
    Friend WithEvents lbl_Num_Rec As System.Windows.Forms.Label
    Friend WithEvents lbl_Rec As System.Windows.Forms.Label
    Friend WithEvents pgb_Stato As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_Imp As System.Windows.Forms.Label
    Friend WithEvents btn_Imp As System.Windows.Forms.Button
    Friend WithEvents ofd_Imp As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lbl_Tit_Im As System.Windows.Forms.Label
End Class
