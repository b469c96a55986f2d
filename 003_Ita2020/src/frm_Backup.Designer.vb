<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Backup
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Backup))
        Me.lbl_Tim = New System.Windows.Forms.Label
        Me.lbl_Bak_Avv = New System.Windows.Forms.Label
        Me.sfd = New System.Windows.Forms.SaveFileDialog
        Me.btn_Op_exit = New System.Windows.Forms.Button
        Me.prb_Back = New System.Windows.Forms.ProgressBar
        Me.lbl_Path = New System.Windows.Forms.Label
        Me.tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.tim_Prb = New System.Windows.Forms.Timer(Me.components)
        Me.btn_Back = New System.Windows.Forms.Button
        Me.lbl_Tit_Back = New System.Windows.Forms.Label
        Me.lbl_Clos = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl_Tim
        '
        Me.lbl_Tim.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tim.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tim.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Tim.Location = New System.Drawing.Point(70, 148)
        Me.lbl_Tim.Name = "lbl_Tim"
        Me.lbl_Tim.Size = New System.Drawing.Size(253, 17)
        Me.lbl_Tim.TabIndex = 36
        Me.lbl_Tim.Text = "Time"
        Me.lbl_Tim.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Bak_Avv
        '
        Me.lbl_Bak_Avv.BackColor = System.Drawing.Color.White
        Me.lbl_Bak_Avv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Bak_Avv.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Bak_Avv.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Bak_Avv.Location = New System.Drawing.Point(11, 37)
        Me.lbl_Bak_Avv.Name = "lbl_Bak_Avv"
        Me.lbl_Bak_Avv.Size = New System.Drawing.Size(371, 91)
        Me.lbl_Bak_Avv.TabIndex = 35
        Me.lbl_Bak_Avv.Text = "Label1"
        Me.lbl_Bak_Avv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Op_exit
        '
        Me.btn_Op_exit.BackColor = System.Drawing.Color.White
        Me.btn_Op_exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Op_exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Op_exit.Location = New System.Drawing.Point(329, 150)
        Me.btn_Op_exit.Name = "btn_Op_exit"
        Me.btn_Op_exit.Size = New System.Drawing.Size(53, 53)
        Me.btn_Op_exit.TabIndex = 33
        Me.btn_Op_exit.Text = "Exit"
        Me.btn_Op_exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Op_exit.UseVisualStyleBackColor = False
        '
        'prb_Back
        '
        Me.prb_Back.Location = New System.Drawing.Point(11, 131)
        Me.prb_Back.Name = "prb_Back"
        Me.prb_Back.Size = New System.Drawing.Size(371, 13)
        Me.prb_Back.TabIndex = 32
        Me.prb_Back.Visible = False
        '
        'lbl_Path
        '
        Me.lbl_Path.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Path.Font = New System.Drawing.Font("Arial Narrow", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Path.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_Path.Location = New System.Drawing.Point(70, 168)
        Me.lbl_Path.Name = "lbl_Path"
        Me.lbl_Path.Size = New System.Drawing.Size(253, 32)
        Me.lbl_Path.TabIndex = 37
        Me.lbl_Path.Text = "Percorso"
        Me.lbl_Path.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tim_Close
        '
        Me.tim_Close.Interval = 1000
        '
        'tim_Prb
        '
        Me.tim_Prb.Interval = 80
        '
        'btn_Back
        '
        Me.btn_Back.BackColor = System.Drawing.Color.White
        Me.btn_Back.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Back.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Back.Location = New System.Drawing.Point(11, 150)
        Me.btn_Back.Name = "btn_Back"
        Me.btn_Back.Size = New System.Drawing.Size(53, 53)
        Me.btn_Back.TabIndex = 34
        Me.btn_Back.Text = "OK F9"
        Me.btn_Back.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Back.UseVisualStyleBackColor = False
        '
        'lbl_Tit_Back
        '
        Me.lbl_Tit_Back.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Back.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Back.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Back.Location = New System.Drawing.Point(14, 3)
        Me.lbl_Tit_Back.Name = "lbl_Tit_Back"
        Me.lbl_Tit_Back.Size = New System.Drawing.Size(371, 30)
        Me.lbl_Tit_Back.TabIndex = 31
        Me.lbl_Tit_Back.Text = "Backup Database"
        Me.lbl_Tit_Back.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Clos
        '
        Me.lbl_Clos.BackColor = System.Drawing.Color.White
        Me.lbl_Clos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Clos.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Clos.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Clos.Location = New System.Drawing.Point(11, 100)
        Me.lbl_Clos.Name = "lbl_Clos"
        Me.lbl_Clos.Size = New System.Drawing.Size(371, 28)
        Me.lbl_Clos.TabIndex = 38
        Me.lbl_Clos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl_Clos.Visible = False
        '
        'frm_Backup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(397, 207)
        Me.Controls.Add(Me.lbl_Clos)
        Me.Controls.Add(Me.lbl_Tim)
        Me.Controls.Add(Me.lbl_Bak_Avv)
        Me.Controls.Add(Me.btn_Op_exit)
        Me.Controls.Add(Me.prb_Back)
        Me.Controls.Add(Me.lbl_Path)
        Me.Controls.Add(Me.btn_Back)
        Me.Controls.Add(Me.lbl_Tit_Back)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_Backup"
        Me.Text = "Backup"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Tim As System.Windows.Forms.Label
    Friend WithEvents lbl_Bak_Avv As System.Windows.Forms.Label
    Friend WithEvents sfd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btn_Op_exit As System.Windows.Forms.Button
    Friend WithEvents prb_Back As System.Windows.Forms.ProgressBar
    Friend WithEvents lbl_Path As System.Windows.Forms.Label
    Friend WithEvents tim_Close As System.Windows.Forms.Timer
    Friend WithEvents tim_Prb As System.Windows.Forms.Timer
    Friend WithEvents btn_Back As System.Windows.Forms.Button
    Friend WithEvents lbl_Tit_Back As System.Windows.Forms.Label
    Friend WithEvents lbl_Clos As System.Windows.Forms.Label
End Class
