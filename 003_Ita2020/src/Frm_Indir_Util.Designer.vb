<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Indir_Util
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Indir_Util))
        Me.dgv_Web = New System.Windows.Forms.DataGridView
        Me.dgv_Ema = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.btn_Clos = New System.Windows.Forms.Button
        Me.btn_Avvi = New System.Windows.Forms.Button
        Me.lbl_Avvi = New System.Windows.Forms.Label
        CType(Me.dgv_Web, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Ema, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv_Web
        '
        Me.dgv_Web.AllowUserToAddRows = False
        Me.dgv_Web.AllowUserToDeleteRows = False
        Me.dgv_Web.AllowUserToResizeColumns = False
        Me.dgv_Web.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_Web.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv_Web.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv_Web.Location = New System.Drawing.Point(12, 38)
        Me.dgv_Web.MultiSelect = False
        Me.dgv_Web.Name = "dgv_Web"
        Me.dgv_Web.ReadOnly = True
        Me.dgv_Web.RowHeadersWidth = 25
        Me.dgv_Web.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv_Web.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv_Web.Size = New System.Drawing.Size(378, 113)
        Me.dgv_Web.TabIndex = 1
        '
        'dgv_Ema
        '
        Me.dgv_Ema.AllowUserToAddRows = False
        Me.dgv_Ema.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv_Ema.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv_Ema.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv_Ema.Location = New System.Drawing.Point(12, 154)
        Me.dgv_Ema.MultiSelect = False
        Me.dgv_Ema.Name = "dgv_Ema"
        Me.dgv_Ema.ReadOnly = True
        Me.dgv_Ema.RowHeadersWidth = 25
        Me.dgv_Ema.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv_Ema.Size = New System.Drawing.Size(378, 108)
        Me.dgv_Ema.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(12, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(378, 35)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Indirizzi Utili"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btn_Clos
        '
        Me.btn_Clos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Clos.Location = New System.Drawing.Point(313, 310)
        Me.btn_Clos.Name = "btn_Clos"
        Me.btn_Clos.Size = New System.Drawing.Size(77, 22)
        Me.btn_Clos.TabIndex = 4
        Me.btn_Clos.Text = "Uscita"
        Me.btn_Clos.UseVisualStyleBackColor = True
        '
        'btn_Avvi
        '
        Me.btn_Avvi.Enabled = False
        Me.btn_Avvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Avvi.Location = New System.Drawing.Point(313, 268)
        Me.btn_Avvi.Name = "btn_Avvi"
        Me.btn_Avvi.Size = New System.Drawing.Size(79, 22)
        Me.btn_Avvi.TabIndex = 5
        Me.btn_Avvi.Text = "Vai"
        Me.btn_Avvi.UseVisualStyleBackColor = True
        '
        'lbl_Avvi
        '
        Me.lbl_Avvi.BackColor = System.Drawing.Color.White
        Me.lbl_Avvi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_Avvi.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_Avvi.ForeColor = System.Drawing.Color.Blue
        Me.lbl_Avvi.Location = New System.Drawing.Point(12, 264)
        Me.lbl_Avvi.Name = "lbl_Avvi"
        Me.lbl_Avvi.Size = New System.Drawing.Size(295, 68)
        Me.lbl_Avvi.TabIndex = 6
        Me.lbl_Avvi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frm_Indir_Util
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 341)
        Me.Controls.Add(Me.lbl_Avvi)
        Me.Controls.Add(Me.btn_Avvi)
        Me.Controls.Add(Me.btn_Clos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dgv_Ema)
        Me.Controls.Add(Me.dgv_Web)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frm_Indir_Util"
        Me.Text = "Indirizzi"
        Me.TopMost = True
        CType(Me.dgv_Web, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv_Ema, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgv_Web As System.Windows.Forms.DataGridView
    Friend WithEvents dgv_Ema As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_Clos As System.Windows.Forms.Button
    Friend WithEvents btn_Avvi As System.Windows.Forms.Button
    Friend WithEvents lbl_Avvi As System.Windows.Forms.Label
End Class
