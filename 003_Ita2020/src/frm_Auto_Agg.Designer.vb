<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Auto_Agg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Auto_Agg))
        Me.rtb_Text_L = New System.Windows.Forms.RichTextBox()
        Me.prb_Agg = New System.Windows.Forms.ProgressBar()
        Me.tim_Rit = New System.Windows.Forms.Timer(Me.components)
        Me.lbl_Tit_Agg = New System.Windows.Forms.Label()
        Me.btn_End = New System.Windows.Forms.Button()
        Me.lbl_Clos = New System.Windows.Forms.Label()
        Me.tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.btn_Conf = New System.Windows.Forms.Button()
        Me.tim_Prb = New System.Windows.Forms.Timer(Me.components)
        Me.rtb_Text = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'rtb_Text_L
        '
        Me.rtb_Text_L.BackColor = System.Drawing.Color.White
        Me.rtb_Text_L.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtb_Text_L.ForeColor = System.Drawing.Color.Blue
        Me.rtb_Text_L.Location = New System.Drawing.Point(6, 116)
        Me.rtb_Text_L.Name = "rtb_Text_L"
        Me.rtb_Text_L.ReadOnly = True
        Me.rtb_Text_L.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rtb_Text_L.Size = New System.Drawing.Size(339, 70)
        Me.rtb_Text_L.TabIndex = 32
        Me.rtb_Text_L.Text = ""
        '
        'prb_Agg
        '
        Me.prb_Agg.Location = New System.Drawing.Point(6, 192)
        Me.prb_Agg.Name = "prb_Agg"
        Me.prb_Agg.Size = New System.Drawing.Size(339, 15)
        Me.prb_Agg.TabIndex = 31
        Me.prb_Agg.Visible = False
        '
        'tim_Rit
        '
        Me.tim_Rit.Interval = 1000
        '
        'lbl_Tit_Agg
        '
        Me.lbl_Tit_Agg.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Agg.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Agg.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Agg.Location = New System.Drawing.Point(6, 1)
        Me.lbl_Tit_Agg.Name = "lbl_Tit_Agg"
        Me.lbl_Tit_Agg.Size = New System.Drawing.Size(339, 36)
        Me.lbl_Tit_Agg.TabIndex = 29
        Me.lbl_Tit_Agg.Text = "Aggiornamenti Auto"
        Me.lbl_Tit_Agg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_End
        '
        Me.btn_End.BackColor = System.Drawing.Color.White
        Me.btn_End.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_End.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_End.Location = New System.Drawing.Point(270, 208)
        Me.btn_End.Name = "btn_End"
        Me.btn_End.Size = New System.Drawing.Size(75, 23)
        Me.btn_End.TabIndex = 27
        Me.btn_End.Text = "Esci"
        Me.btn_End.UseVisualStyleBackColor = False
        '
        'lbl_Clos
        '
        Me.lbl_Clos.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Clos.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Clos.Location = New System.Drawing.Point(87, 210)
        Me.lbl_Clos.Name = "lbl_Clos"
        Me.lbl_Clos.Size = New System.Drawing.Size(237, 18)
        Me.lbl_Clos.TabIndex = 33
        Me.lbl_Clos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Clos.Visible = False
        '
        'tim_Close
        '
        Me.tim_Close.Interval = 1000
        '
        'btn_Conf
        '
        Me.btn_Conf.BackColor = System.Drawing.Color.White
        Me.btn_Conf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Conf.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Conf.Location = New System.Drawing.Point(6, 208)
        Me.btn_Conf.Name = "btn_Conf"
        Me.btn_Conf.Size = New System.Drawing.Size(75, 23)
        Me.btn_Conf.TabIndex = 28
        Me.btn_Conf.Text = "Esegui"
        Me.btn_Conf.UseVisualStyleBackColor = False
        '
        'tim_Prb
        '
        Me.tim_Prb.Interval = 250
        '
        'rtb_Text
        '
        Me.rtb_Text.BackColor = System.Drawing.Color.White
        Me.rtb_Text.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtb_Text.ForeColor = System.Drawing.Color.Blue
        Me.rtb_Text.Location = New System.Drawing.Point(6, 41)
        Me.rtb_Text.Name = "rtb_Text"
        Me.rtb_Text.ReadOnly = True
        Me.rtb_Text.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.rtb_Text.Size = New System.Drawing.Size(339, 70)
        Me.rtb_Text.TabIndex = 30
        Me.rtb_Text.Text = ""
        '
        'frm_Auto_Agg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(354, 233)
        Me.Controls.Add(Me.rtb_Text_L)
        Me.Controls.Add(Me.prb_Agg)
        Me.Controls.Add(Me.lbl_Tit_Agg)
        Me.Controls.Add(Me.btn_End)
        Me.Controls.Add(Me.lbl_Clos)
        Me.Controls.Add(Me.btn_Conf)
        Me.Controls.Add(Me.rtb_Text)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Auto_Agg"
        Me.Text = "frm_Auto_Agg"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rtb_Text_L As System.Windows.Forms.RichTextBox
    Friend WithEvents prb_Agg As System.Windows.Forms.ProgressBar
    Friend WithEvents tim_Rit As System.Windows.Forms.Timer
    Friend WithEvents lbl_Tit_Agg As System.Windows.Forms.Label
    Friend WithEvents btn_End As System.Windows.Forms.Button
    Friend WithEvents lbl_Clos As System.Windows.Forms.Label
    Friend WithEvents tim_Close As System.Windows.Forms.Timer
    Friend WithEvents btn_Conf As System.Windows.Forms.Button
    Friend WithEvents tim_Prb As System.Windows.Forms.Timer
    Friend WithEvents rtb_Text As System.Windows.Forms.RichTextBox
End Class
