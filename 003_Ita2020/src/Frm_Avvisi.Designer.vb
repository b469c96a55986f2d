<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Avvisi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Avvisi))
        Me.lbl_Tit_Avv = New System.Windows.Forms.Label()
        Me.btn_Exit = New System.Windows.Forms.Button()
        Me.btn_Help = New System.Windows.Forms.Button()
        Me.lbl_Avv_Avv = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_Tit_Avv
        '
        Me.lbl_Tit_Avv.BackColor = System.Drawing.Color.White
        Me.lbl_Tit_Avv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Tit_Avv.Font = New System.Drawing.Font("Comic Sans MS", 21.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Tit_Avv.ForeColor = System.Drawing.Color.Red
        Me.lbl_Tit_Avv.Location = New System.Drawing.Point(10, 6)
        Me.lbl_Tit_Avv.Name = "lbl_Tit_Avv"
        Me.lbl_Tit_Avv.Size = New System.Drawing.Size(437, 42)
        Me.lbl_Tit_Avv.TabIndex = 11
        Me.lbl_Tit_Avv.Text = "Attenzione"
        Me.lbl_Tit_Avv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Exit
        '
        Me.btn_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Exit.Location = New System.Drawing.Point(372, 231)
        Me.btn_Exit.Name = "btn_Exit"
        Me.btn_Exit.Size = New System.Drawing.Size(75, 23)
        Me.btn_Exit.TabIndex = 10
        Me.btn_Exit.Text = "Esci"
        Me.btn_Exit.UseVisualStyleBackColor = True
        '
        'btn_Help
        '
        Me.btn_Help.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Help.Location = New System.Drawing.Point(10, 231)
        Me.btn_Help.Name = "btn_Help"
        Me.btn_Help.Size = New System.Drawing.Size(75, 23)
        Me.btn_Help.TabIndex = 9
        Me.btn_Help.Text = "Help"
        Me.btn_Help.UseVisualStyleBackColor = True
        '
        'lbl_Avv_Avv
        '
        Me.lbl_Avv_Avv.BackColor = System.Drawing.Color.White
        Me.lbl_Avv_Avv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avv_Avv.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avv_Avv.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avv_Avv.Location = New System.Drawing.Point(10, 48)
        Me.lbl_Avv_Avv.Name = "lbl_Avv_Avv"
        Me.lbl_Avv_Avv.Size = New System.Drawing.Size(437, 173)
        Me.lbl_Avv_Avv.TabIndex = 8
        Me.lbl_Avv_Avv.Text = "Avviso"
        Me.lbl_Avv_Avv.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm_Avvisi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 261)
        Me.Controls.Add(Me.lbl_Tit_Avv)
        Me.Controls.Add(Me.btn_Exit)
        Me.Controls.Add(Me.btn_Help)
        Me.Controls.Add(Me.lbl_Avv_Avv)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frm_Avvisi"
        Me.Text = "frm_Avvisi"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_Tit_Avv As System.Windows.Forms.Label
    Friend WithEvents btn_Exit As System.Windows.Forms.Button
    Friend WithEvents btn_Help As System.Windows.Forms.Button
    Friend WithEvents lbl_Avv_Avv As System.Windows.Forms.Label
End Class
