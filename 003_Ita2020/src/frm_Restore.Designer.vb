<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Restore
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Restore))
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.tim_Close = New System.Windows.Forms.Timer(Me.components)
        Me.btn_Avv_Rest = New System.Windows.Forms.Button()
        Me.lbl_Tit_Back = New System.Windows.Forms.Label()
        Me.lbl_Rest_Avv = New System.Windows.Forms.Label()
        Me.lbl_Bac = New System.Windows.Forms.Label()
        Me.lbl_Avv_2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btn_Exit
        '
        Me.btn_Exit.BackColor = System.Drawing.Color.White
        Me.btn_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Exit.Location = New System.Drawing.Point(312, 179)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(53, 53)
        Me.btn_Exit.TabIndex = 33
        Me.btn_Exit.Text = "Exit"
        Me.btn_Exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Exit.UseVisualStyleBackColor = False
        '
        'tim_Close
        '
        Me.tim_Close.Interval = 15000
        '
        'btn_Avv_Rest
        '
        Me.btn_Avv_Rest.BackColor = System.Drawing.Color.White
        Me.btn_Avv_Rest.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Avv_Rest.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_Avv_Rest.Location = New System.Drawing.Point(6, 179)
        Me.btn_Avv_Rest.Name = "btn_Avv_Rest"
        Me.btn_Avv_Rest.Size = New System.Drawing.Size(53, 53)
        Me.btn_Avv_Rest.TabIndex = 34
        Me.btn_Avv_Rest.Text = "Avvia"
        Me.btn_Avv_Rest.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_Avv_Rest.UseVisualStyleBackColor = False
        '
        'lbl_Tit_Back
        '
        Me.lbl_Tit_Back.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Tit_Back.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Back.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Back.Location = New System.Drawing.Point(9, 3)
        Me.lbl_Tit_Back.Name = "lbl_Tit_Back"
        Me.lbl_Tit_Back.Size = New System.Drawing.Size(356, 30)
        Me.lbl_Tit_Back.TabIndex = 31
        Me.lbl_Tit_Back.Text = "Restore Database"
        Me.lbl_Tit_Back.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Rest_Avv
        '
        Me.lbl_Rest_Avv.BackColor = System.Drawing.Color.White
        Me.lbl_Rest_Avv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Rest_Avv.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Rest_Avv.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Rest_Avv.Location = New System.Drawing.Point(6, 37)
        Me.lbl_Rest_Avv.Name = "lbl_Rest_Avv"
        Me.lbl_Rest_Avv.Size = New System.Drawing.Size(359, 75)
        Me.lbl_Rest_Avv.TabIndex = 35
        Me.lbl_Rest_Avv.Text = "Label1"
        Me.lbl_Rest_Avv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_Bac
        '
        Me.lbl_Bac.AutoSize = True
        Me.lbl_Bac.BackColor = System.Drawing.Color.Transparent
        Me.lbl_Bac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Bac.Location = New System.Drawing.Point(120, 120)
        Me.lbl_Bac.Name = "lbl_Bac"
        Me.lbl_Bac.Size = New System.Drawing.Size(172, 13)
        Me.lbl_Bac.TabIndex = 40
        Me.lbl_Bac.Text = "Ultimo Backup - Last Backup"
        '
        'lbl_Avv_2
        '
        Me.lbl_Avv_2.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl_Avv_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_2.Location = New System.Drawing.Point(6, 137)
        Me.lbl_Avv_2.Name = "lbl_Avv_2"
        Me.lbl_Avv_2.Size = New System.Drawing.Size(359, 39)
        Me.lbl_Avv_2.TabIndex = 39
        Me.lbl_Avv_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm_Restore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(371, 237)
        Me.Controls.Add(Me.lbl_Avv_2)
        Me.Controls.Add(Me.lbl_Rest_Avv)
        Me.Controls.Add(Me.btn_Exit)
        Me.Controls.Add(Me.btn_Avv_Rest)
        Me.Controls.Add(Me.lbl_Tit_Back)
        Me.Controls.Add(Me.lbl_Bac)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Restore"
        Me.Text = "Restore"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents tim_Close As System.Windows.Forms.Timer
    Friend WithEvents btn_Avv_Rest As System.Windows.Forms.Button
    Friend WithEvents lbl_Tit_Back As System.Windows.Forms.Label
    Friend WithEvents lbl_Rest_Avv As System.Windows.Forms.Label
    Friend WithEvents lbl_Bac As System.Windows.Forms.Label
    Friend WithEvents lbl_Avv_2 As System.Windows.Forms.Label
End Class
