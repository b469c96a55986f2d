<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Agg_Man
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Agg_Man))
        Me.btn_Eseg = New System.Windows.Forms.Button()
        Me.lbl_File = New System.Windows.Forms.Label()
        Me.lbl_01 = New System.Windows.Forms.Label()
        Me.btn_Find_File = New System.Windows.Forms.Button()
        Me.btn_Down = New System.Windows.Forms.Button()
        Me.prb_Agg = New System.Windows.Forms.ProgressBar()
        Me.lbl_Tit_Agg = New System.Windows.Forms.Label()
        Me.ofd_Agg = New System.Windows.Forms.OpenFileDialog()
        Me.tim_Esc = New System.Windows.Forms.Timer(Me.components)
        Me.btn_End = New System.Windows.Forms.Button()
        Me.rtb_Text = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout
        '
        'btn_Eseg
        '
        Me.btn_Eseg.BackColor = System.Drawing.Color.White
        Me.btn_Eseg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_Eseg.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Eseg.Location = New System.Drawing.Point(12, 233)
        Me.btn_Eseg.Name = "btn_Eseg"
        Me.btn_Eseg.Size = New System.Drawing.Size(75, 23)
        Me.btn_Eseg.TabIndex = 48
        Me.btn_Eseg.Text = "Esegui"
        Me.btn_Eseg.UseVisualStyleBackColor = false
        '
        'lbl_File
        '
        Me.lbl_File.BackColor = System.Drawing.Color.White
        Me.lbl_File.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_File.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_File.ForeColor = System.Drawing.Color.Blue
        Me.lbl_File.Location = New System.Drawing.Point(12, 203)
        Me.lbl_File.Name = "lbl_File"
        Me.lbl_File.Size = New System.Drawing.Size(385, 23)
        Me.lbl_File.TabIndex = 46
        Me.lbl_File.Text = "Label1"
        Me.lbl_File.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_01
        '
        Me.lbl_01.BackColor = System.Drawing.Color.Transparent
        Me.lbl_01.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_01.Location = New System.Drawing.Point(97, 184)
        Me.lbl_01.Name = "lbl_01"
        Me.lbl_01.Size = New System.Drawing.Size(214, 16)
        Me.lbl_01.TabIndex = 47
        Me.lbl_01.Text = "Label1"
        Me.lbl_01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Find_File
        '
        Me.btn_Find_File.BackColor = System.Drawing.Color.White
        Me.btn_Find_File.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_Find_File.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Find_File.Location = New System.Drawing.Point(225, 233)
        Me.btn_Find_File.Name = "btn_Find_File"
        Me.btn_Find_File.Size = New System.Drawing.Size(75, 23)
        Me.btn_Find_File.TabIndex = 45
        Me.btn_Find_File.Text = "Cerca"
        Me.btn_Find_File.UseVisualStyleBackColor = false
        '
        'btn_Down
        '
        Me.btn_Down.BackColor = System.Drawing.Color.White
        Me.btn_Down.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_Down.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Down.Location = New System.Drawing.Point(109, 233)
        Me.btn_Down.Name = "btn_Down"
        Me.btn_Down.Size = New System.Drawing.Size(75, 23)
        Me.btn_Down.TabIndex = 44
        Me.btn_Down.Text = "Download"
        Me.btn_Down.UseVisualStyleBackColor = false
        Me.btn_Down.Visible = false
        '
        'prb_Agg
        '
        Me.prb_Agg.Location = New System.Drawing.Point(12, 169)
        Me.prb_Agg.Name = "prb_Agg"
        Me.prb_Agg.Size = New System.Drawing.Size(385, 12)
        Me.prb_Agg.TabIndex = 43
        Me.prb_Agg.Visible = false
        '
        'lbl_Tit_Agg
        '
        Me.lbl_Tit_Agg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Agg.Font = New System.Drawing.Font("Comic Sans MS", 18!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_Tit_Agg.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Agg.Location = New System.Drawing.Point(11, -3)
        Me.lbl_Tit_Agg.Name = "lbl_Tit_Agg"
        Me.lbl_Tit_Agg.Size = New System.Drawing.Size(386, 36)
        Me.lbl_Tit_Agg.TabIndex = 41
        Me.lbl_Tit_Agg.Text = "Aggiornamenti  Manuali"
        Me.lbl_Tit_Agg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ofd_Agg
        '
        Me.ofd_Agg.Filter = "File Aggiornamento((.dat)|""*.dat)"
        '
        'tim_Esc
        '
        Me.tim_Esc.Interval = 1000
        '
        'btn_End
        '
        Me.btn_End.BackColor = System.Drawing.Color.White
        Me.btn_End.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btn_End.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_End.Location = New System.Drawing.Point(322, 233)
        Me.btn_End.Name = "btn_End"
        Me.btn_End.Size = New System.Drawing.Size(75, 23)
        Me.btn_End.TabIndex = 40
        Me.btn_End.Text = "Esci"
        Me.btn_End.UseVisualStyleBackColor = false
        '
        'rtb_Text
        '
        Me.rtb_Text.BackColor = System.Drawing.Color.White
        Me.rtb_Text.Font = New System.Drawing.Font("Arial Narrow", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rtb_Text.ForeColor = System.Drawing.Color.Blue
        Me.rtb_Text.Location = New System.Drawing.Point(12, 35)
        Me.rtb_Text.Name = "rtb_Text"
        Me.rtb_Text.ReadOnly = true
        Me.rtb_Text.Size = New System.Drawing.Size(385, 128)
        Me.rtb_Text.TabIndex = 49
        Me.rtb_Text.Text = ""
        '
        'frm_Agg_Man
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 269)
        Me.Controls.Add(Me.rtb_Text)
        Me.Controls.Add(Me.btn_Eseg)
        Me.Controls.Add(Me.lbl_File)
        Me.Controls.Add(Me.lbl_01)
        Me.Controls.Add(Me.btn_Find_File)
        Me.Controls.Add(Me.btn_Down)
        Me.Controls.Add(Me.prb_Agg)
        Me.Controls.Add(Me.lbl_Tit_Agg)
        Me.Controls.Add(Me.btn_End)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.MaximizeBox = false
        Me.Name = "frm_Agg_Man"
        Me.Text = "Aggiornamenti Manuali"
        Me.TopMost = true
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents btn_Eseg As System.Windows.Forms.Button
    Friend WithEvents lbl_File As System.Windows.Forms.Label
    Friend WithEvents lbl_01 As System.Windows.Forms.Label
    Friend WithEvents btn_Find_File As System.Windows.Forms.Button
    Friend WithEvents btn_Down As System.Windows.Forms.Button
    Friend WithEvents prb_Agg As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_Tit_Agg As System.Windows.Forms.Label
    Friend WithEvents ofd_Agg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tim_Esc As System.Windows.Forms.Timer
    Friend WithEvents btn_End As System.Windows.Forms.Button
    Friend WithEvents rtb_Text As System.Windows.Forms.RichTextBox
End Class
