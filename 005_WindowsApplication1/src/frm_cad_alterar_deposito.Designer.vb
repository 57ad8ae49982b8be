<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_cad_alterar_deposito
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.txt_id_interno = New System.Windows.Forms.TextBox()
        Me.txt_descricao_produto = New System.Windows.Forms.TextBox()
        Me.cmb_deposito = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.opt_parcial = New System.Windows.Forms.RadioButton()
        Me.opt_total = New System.Windows.Forms.RadioButton()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(159, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código da Venda"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(170, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Código do Item"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(204, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Produto"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(170, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Novo Depósito"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.Enabled = False
        Me.txt_id_venda.Location = New System.Drawing.Point(251, 12)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 4
        '
        'txt_id_interno
        '
        Me.txt_id_interno.Enabled = False
        Me.txt_id_interno.Location = New System.Drawing.Point(251, 41)
        Me.txt_id_interno.Name = "txt_id_interno"
        Me.txt_id_interno.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_interno.TabIndex = 5
        '
        'txt_descricao_produto
        '
        Me.txt_descricao_produto.Enabled = False
        Me.txt_descricao_produto.Location = New System.Drawing.Point(251, 71)
        Me.txt_descricao_produto.Name = "txt_descricao_produto"
        Me.txt_descricao_produto.Size = New System.Drawing.Size(376, 20)
        Me.txt_descricao_produto.TabIndex = 6
        '
        'cmb_deposito
        '
        Me.cmb_deposito.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_deposito.FormattingEnabled = True
        Me.cmb_deposito.Location = New System.Drawing.Point(251, 100)
        Me.cmb_deposito.Name = "cmb_deposito"
        Me.cmb_deposito.Size = New System.Drawing.Size(121, 21)
        Me.cmb_deposito.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.opt_parcial)
        Me.GroupBox1.Controls.Add(Me.opt_total)
        Me.GroupBox1.Location = New System.Drawing.Point(163, 130)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(464, 80)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Alterar pedido"
        '
        'opt_parcial
        '
        Me.opt_parcial.AutoSize = True
        Me.opt_parcial.Location = New System.Drawing.Point(117, 32)
        Me.opt_parcial.Name = "opt_parcial"
        Me.opt_parcial.Size = New System.Drawing.Size(57, 17)
        Me.opt_parcial.TabIndex = 1
        Me.opt_parcial.TabStop = True
        Me.opt_parcial.Text = "Parcial"
        Me.opt_parcial.UseVisualStyleBackColor = True
        '
        'opt_total
        '
        Me.opt_total.AutoSize = True
        Me.opt_total.Location = New System.Drawing.Point(34, 32)
        Me.opt_total.Name = "opt_total"
        Me.opt_total.Size = New System.Drawing.Size(49, 17)
        Me.opt_total.TabIndex = 0
        Me.opt_total.TabStop = True
        Me.opt_total.Text = "Total"
        Me.opt_total.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.Location = New System.Drawing.Point(12, 69)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(129, 51)
        Me.bt_sair.TabIndex = 1
        Me.bt_sair.Text = "Sair"
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_salvar
        '
        Me.bt_salvar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_salvar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_salvar.ForeColor = System.Drawing.Color.White
        Me.bt_salvar.Location = New System.Drawing.Point(12, 12)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(129, 51)
        Me.bt_salvar.TabIndex = 0
        Me.bt_salvar.Text = "Salvar"
        Me.bt_salvar.UseVisualStyleBackColor = False
        '
        'frm_cad_alterar_deposito
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(640, 229)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmb_deposito)
        Me.Controls.Add(Me.txt_descricao_produto)
        Me.Controls.Add(Me.txt_id_interno)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frm_cad_alterar_deposito"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alterar depósito"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_interno As System.Windows.Forms.TextBox
    Friend WithEvents txt_descricao_produto As System.Windows.Forms.TextBox
    Friend WithEvents cmb_deposito As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opt_parcial As System.Windows.Forms.RadioButton
    Friend WithEvents opt_total As System.Windows.Forms.RadioButton
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
End Class
