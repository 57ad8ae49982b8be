<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_cheque_compesado
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_id_titulo = New System.Windows.Forms.TextBox()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.cmb_conta_corrente = New System.Windows.Forms.ComboBox()
        Me.lbl_conta_corrente = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(414, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nº Conta"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(403, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Nº Cheque"
        '
        'txt_id_titulo
        '
        Me.txt_id_titulo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_id_titulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_titulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_titulo.Location = New System.Drawing.Point(466, 276)
        Me.txt_id_titulo.Name = "txt_id_titulo"
        Me.txt_id_titulo.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_titulo.TabIndex = 1
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_salvar.Location = New System.Drawing.Point(404, 314)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(135, 45)
        Me.bt_salvar.TabIndex = 2
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(686, 314)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 4
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(545, 314)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 3
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = False
        '
        'cmb_conta_corrente
        '
        Me.cmb_conta_corrente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb_conta_corrente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_conta_corrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmb_conta_corrente.FormattingEnabled = True
        Me.cmb_conta_corrente.Location = New System.Drawing.Point(466, 244)
        Me.cmb_conta_corrente.Name = "cmb_conta_corrente"
        Me.cmb_conta_corrente.Size = New System.Drawing.Size(100, 21)
        Me.cmb_conta_corrente.TabIndex = 0
        '
        'lbl_conta_corrente
        '
        Me.lbl_conta_corrente.AutoSize = True
        Me.lbl_conta_corrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_conta_corrente.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_conta_corrente.Location = New System.Drawing.Point(573, 244)
        Me.lbl_conta_corrente.Name = "lbl_conta_corrente"
        Me.lbl_conta_corrente.Size = New System.Drawing.Size(39, 13)
        Me.lbl_conta_corrente.TabIndex = 21
        Me.lbl_conta_corrente.Text = "Label3"
        '
        'frm_cad_cheque_compesado
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1244, 768)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.lbl_conta_corrente)
        Me.Controls.Add(Me.cmb_conta_corrente)
        Me.Controls.Add(Me.txt_id_titulo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_cad_cheque_compesado"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro de Cheque Compensado"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_id_titulo As TextBox
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents cmb_conta_corrente As ComboBox
    Friend WithEvents lbl_conta_corrente As Label
End Class
