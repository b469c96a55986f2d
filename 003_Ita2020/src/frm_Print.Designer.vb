<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Print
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Print))
        Me.btn_Ante_P = New System.Windows.Forms.Button()
        Me.print_Dm = New System.Drawing.Printing.PrintDocument()
        Me.print_Dn = New System.Drawing.Printing.PrintDocument()
        Me.print_Dc = New System.Drawing.Printing.PrintDocument()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.print_PD = New System.Windows.Forms.PrintPreviewDialog()
        Me.lbl_Pagin = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.page_Set = New System.Windows.Forms.PageSetupDialog()
        Me.lbl_Page = New System.Windows.Forms.Label()
        Me.lbl_Qso = New System.Windows.Forms.Label()
        Me.chb_Ante = New System.Windows.Forms.CheckBox()
        Me.prd_Log = New System.Windows.Forms.PrintDialog()
        Me.lbl_Printer = New System.Windows.Forms.Label()
        Me.lbl_Op = New System.Windows.Forms.Label()
        Me.lbl_Log = New System.Windows.Forms.Label()
        Me.btn_Print = New System.Windows.Forms.Button()
        Me.rdb_Print02 = New System.Windows.Forms.RadioButton()
        Me.rdb_Print01 = New System.Windows.Forms.RadioButton()
        Me.rdb_Print00 = New System.Windows.Forms.RadioButton()
        Me.lbl_Avvi_Ex = New System.Windows.Forms.Label()
        Me.lbl_Tit_Ex = New System.Windows.Forms.Label()
        Me.Pic_Pr = New System.Windows.Forms.PictureBox()
        Me.btn_Exi = New System.Windows.Forms.Button()
        CType(Me.Pic_Pr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_Ante_P
        '
        Me.btn_Ante_P.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Ante_P.BackColor = System.Drawing.Color.White
        Me.btn_Ante_P.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Ante_P.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Ante_P.Location = New System.Drawing.Point(12, 209)
        Me.btn_Ante_P.Name = "btn_Ante_P"
        Me.btn_Ante_P.Size = New System.Drawing.Size(54, 54)
        Me.btn_Ante_P.TabIndex = 273
        Me.btn_Ante_P.Text = "Print"
        Me.btn_Ante_P.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Ante_P.UseVisualStyleBackColor = False
        Me.btn_Ante_P.Visible = False
        '
        'print_Dm
        '
        '
        'print_Dn
        '
        '
        'print_Dc
        '
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(370, 166)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 17)
        Me.Label1.TabIndex = 267
        Me.Label1.Text = "Stampante"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'print_PD
        '
        Me.print_PD.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.print_PD.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.print_PD.ClientSize = New System.Drawing.Size(400, 300)
        Me.print_PD.Enabled = True
        Me.print_PD.Icon = CType(resources.GetObject("print_PD.Icon"), System.Drawing.Icon)
        Me.print_PD.Name = "print_PD"
        Me.print_PD.Visible = False
        '
        'lbl_Pagin
        '
        Me.lbl_Pagin.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Pagin.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Pagin.Location = New System.Drawing.Point(218, 215)
        Me.lbl_Pagin.Name = "lbl_Pagin"
        Me.lbl_Pagin.Size = New System.Drawing.Size(58, 17)
        Me.lbl_Pagin.TabIndex = 272
        Me.lbl_Pagin.Text = "Pagine"
        Me.lbl_Pagin.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(145, 215)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 17)
        Me.Label2.TabIndex = 270
        Me.Label2.Text = "Qso" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Page
        '
        Me.lbl_Page.BackColor = System.Drawing.Color.White
        Me.lbl_Page.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Page.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Page.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Page.Location = New System.Drawing.Point(214, 232)
        Me.lbl_Page.Name = "lbl_Page"
        Me.lbl_Page.Size = New System.Drawing.Size(67, 21)
        Me.lbl_Page.TabIndex = 271
        Me.lbl_Page.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Qso
        '
        Me.lbl_Qso.BackColor = System.Drawing.Color.White
        Me.lbl_Qso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Qso.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Qso.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Qso.Location = New System.Drawing.Point(141, 232)
        Me.lbl_Qso.Name = "lbl_Qso"
        Me.lbl_Qso.Size = New System.Drawing.Size(67, 21)
        Me.lbl_Qso.TabIndex = 269
        Me.lbl_Qso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chb_Ante
        '
        Me.chb_Ante.AutoSize = True
        Me.chb_Ante.BackColor = System.Drawing.Color.Transparent
        Me.chb_Ante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chb_Ante.Location = New System.Drawing.Point(12, 150)
        Me.chb_Ante.Name = "chb_Ante"
        Me.chb_Ante.Size = New System.Drawing.Size(82, 17)
        Me.chb_Ante.TabIndex = 268
        Me.chb_Ante.Text = "Anteprima"
        Me.chb_Ante.UseVisualStyleBackColor = False
        '
        'prd_Log
        '
        Me.prd_Log.AllowCurrentPage = True
        Me.prd_Log.AllowSelection = True
        Me.prd_Log.AllowSomePages = True
        Me.prd_Log.UseEXDialog = True
        '
        'lbl_Printer
        '
        Me.lbl_Printer.BackColor = System.Drawing.Color.White
        Me.lbl_Printer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Printer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Printer.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Printer.Location = New System.Drawing.Point(370, 183)
        Me.lbl_Printer.Name = "lbl_Printer"
        Me.lbl_Printer.Size = New System.Drawing.Size(130, 21)
        Me.lbl_Printer.TabIndex = 266
        Me.lbl_Printer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Op
        '
        Me.lbl_Op.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Op.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Op.Location = New System.Drawing.Point(145, 170)
        Me.lbl_Op.Name = "lbl_Op"
        Me.lbl_Op.Size = New System.Drawing.Size(206, 15)
        Me.lbl_Op.TabIndex = 265
        Me.lbl_Op.Text = "Log in Uso"
        Me.lbl_Op.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Log
        '
        Me.lbl_Log.BackColor = System.Drawing.Color.White
        Me.lbl_Log.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Log.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Log.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Log.Location = New System.Drawing.Point(141, 185)
        Me.lbl_Log.Name = "lbl_Log"
        Me.lbl_Log.Size = New System.Drawing.Size(212, 21)
        Me.lbl_Log.TabIndex = 264
        Me.lbl_Log.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_Print
        '
        Me.btn_Print.BackColor = System.Drawing.Color.White
        Me.btn_Print.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Print.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Print.Location = New System.Drawing.Point(12, 209)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(54, 54)
        Me.btn_Print.TabIndex = 263
        Me.btn_Print.Text = "Print"
        Me.btn_Print.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Print.UseVisualStyleBackColor = False
        '
        'rdb_Print02
        '
        Me.rdb_Print02.AutoSize = True
        Me.rdb_Print02.BackColor = System.Drawing.Color.Transparent
        Me.rdb_Print02.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Print02.Location = New System.Drawing.Point(12, 91)
        Me.rdb_Print02.Name = "rdb_Print02"
        Me.rdb_Print02.Size = New System.Drawing.Size(110, 17)
        Me.rdb_Print02.TabIndex = 262
        Me.rdb_Print02.Text = "Stampa Minima"
        Me.rdb_Print02.UseVisualStyleBackColor = False
        '
        'rdb_Print01
        '
        Me.rdb_Print01.AutoSize = True
        Me.rdb_Print01.BackColor = System.Drawing.Color.Transparent
        Me.rdb_Print01.Checked = True
        Me.rdb_Print01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Print01.Location = New System.Drawing.Point(12, 68)
        Me.rdb_Print01.Name = "rdb_Print01"
        Me.rdb_Print01.Size = New System.Drawing.Size(117, 17)
        Me.rdb_Print01.TabIndex = 261
        Me.rdb_Print01.TabStop = True
        Me.rdb_Print01.Text = "Stampa Normale"
        Me.rdb_Print01.UseVisualStyleBackColor = False
        '
        'rdb_Print00
        '
        Me.rdb_Print00.AutoSize = True
        Me.rdb_Print00.BackColor = System.Drawing.Color.Transparent
        Me.rdb_Print00.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdb_Print00.Location = New System.Drawing.Point(12, 45)
        Me.rdb_Print00.Name = "rdb_Print00"
        Me.rdb_Print00.Size = New System.Drawing.Size(123, 17)
        Me.rdb_Print00.TabIndex = 260
        Me.rdb_Print00.Text = "Stampa Completa"
        Me.rdb_Print00.UseVisualStyleBackColor = False
        '
        'lbl_Avvi_Ex
        '
        Me.lbl_Avvi_Ex.BackColor = System.Drawing.Color.White
        Me.lbl_Avvi_Ex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avvi_Ex.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avvi_Ex.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avvi_Ex.Location = New System.Drawing.Point(141, 45)
        Me.lbl_Avvi_Ex.Name = "lbl_Avvi_Ex"
        Me.lbl_Avvi_Ex.Size = New System.Drawing.Size(210, 125)
        Me.lbl_Avvi_Ex.TabIndex = 259
        Me.lbl_Avvi_Ex.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Tit_Ex
        '
        Me.lbl_Tit_Ex.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Ex.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Ex.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Ex.Location = New System.Drawing.Point(12, -2)
        Me.lbl_Tit_Ex.Name = "lbl_Tit_Ex"
        Me.lbl_Tit_Ex.Size = New System.Drawing.Size(488, 47)
        Me.lbl_Tit_Ex.TabIndex = 258
        Me.lbl_Tit_Ex.Text = "Stampe Log"
        Me.lbl_Tit_Ex.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Pic_Pr
        '
        Me.Pic_Pr.Location = New System.Drawing.Point(370, 45)
        Me.Pic_Pr.Name = "Pic_Pr"
        Me.Pic_Pr.Size = New System.Drawing.Size(130, 122)
        Me.Pic_Pr.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Pic_Pr.TabIndex = 257
        Me.Pic_Pr.TabStop = False
        '
        'btn_Exi
        '
        Me.btn_Exi.BackColor = System.Drawing.Color.White
        Me.btn_Exi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Exi.Location = New System.Drawing.Point(446, 215)
        Me.btn_Exi.Name = "btn_Exi"
        Me.btn_Exi.Size = New System.Drawing.Size(54, 54)
        Me.btn_Exi.TabIndex = 256
        Me.btn_Exi.Text = "Exit"
        Me.btn_Exi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Exi.UseVisualStyleBackColor = False
        '
        'frm_Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 275)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_Pagin)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_Page)
        Me.Controls.Add(Me.lbl_Qso)
        Me.Controls.Add(Me.chb_Ante)
        Me.Controls.Add(Me.lbl_Printer)
        Me.Controls.Add(Me.lbl_Op)
        Me.Controls.Add(Me.lbl_Log)
        Me.Controls.Add(Me.rdb_Print02)
        Me.Controls.Add(Me.rdb_Print01)
        Me.Controls.Add(Me.rdb_Print00)
        Me.Controls.Add(Me.lbl_Avvi_Ex)
        Me.Controls.Add(Me.Pic_Pr)
        Me.Controls.Add(Me.btn_Exi)
        Me.Controls.Add(Me.lbl_Tit_Ex)
        Me.Controls.Add(Me.btn_Ante_P)
        Me.Controls.Add(Me.btn_Print)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_Print"
        Me.Text = "Stampe"
        CType(Me.Pic_Pr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Ante_P As System.Windows.Forms.Button
    Friend WithEvents print_Dm As System.Drawing.Printing.PrintDocument
    Friend WithEvents print_Dn As System.Drawing.Printing.PrintDocument
    Friend WithEvents print_Dc As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents print_PD As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents lbl_Pagin As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents page_Set As System.Windows.Forms.PageSetupDialog
    Friend WithEvents lbl_Page As System.Windows.Forms.Label
    Friend WithEvents lbl_Qso As System.Windows.Forms.Label
    Friend WithEvents chb_Ante As System.Windows.Forms.CheckBox
    Friend WithEvents prd_Log As System.Windows.Forms.PrintDialog
    Friend WithEvents lbl_Printer As System.Windows.Forms.Label
    Friend WithEvents lbl_Op As System.Windows.Forms.Label
    Friend WithEvents lbl_Log As System.Windows.Forms.Label
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents rdb_Print02 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Print01 As System.Windows.Forms.RadioButton
    Friend WithEvents rdb_Print00 As System.Windows.Forms.RadioButton
    Friend WithEvents lbl_Avvi_Ex As System.Windows.Forms.Label
    Friend WithEvents lbl_Tit_Ex As System.Windows.Forms.Label
    Friend WithEvents Pic_Pr As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Exi As System.Windows.Forms.Button
End Class
