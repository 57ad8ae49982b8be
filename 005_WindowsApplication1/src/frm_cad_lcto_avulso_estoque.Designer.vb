<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_lcto_avulso_estoque
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_produto = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl_produto = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_estoque = New System.Windows.Forms.Label()
        Me.opt_entrada = New System.Windows.Forms.RadioButton()
        Me.opt_saida = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_quantidade = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_documento = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_motivo = New System.Windows.Forms.TextBox()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Produto"
        '
        'txt_id_produto
        '
        Me.txt_id_produto.Location = New System.Drawing.Point(162, 12)
        Me.txt_id_produto.Name = "txt_id_produto"
        Me.txt_id_produto.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_produto.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Descrição"
        '
        'lbl_produto
        '
        Me.lbl_produto.AutoSize = True
        Me.lbl_produto.Location = New System.Drawing.Point(162, 42)
        Me.lbl_produto.Name = "lbl_produto"
        Me.lbl_produto.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Estoque atual"
        '
        'lbl_estoque
        '
        Me.lbl_estoque.AutoSize = True
        Me.lbl_estoque.Location = New System.Drawing.Point(162, 69)
        Me.lbl_estoque.Name = "lbl_estoque"
        Me.lbl_estoque.Text = ""
        '
        'opt_entrada
        '
        Me.opt_entrada.AutoSize = True
        Me.opt_entrada.Location = New System.Drawing.Point(162, 93)
        Me.opt_entrada.Name = "opt_entrada"
        Me.opt_entrada.TabIndex = 1
        Me.opt_entrada.Text = "Entrada"
        '
        'opt_saida
        '
        Me.opt_saida.AutoSize = True
        Me.opt_saida.Location = New System.Drawing.Point(162, 120)
        Me.opt_saida.Name = "opt_saida"
        Me.opt_saida.TabIndex = 2
        Me.opt_saida.Text = "Saída"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Quantidade"
        '
        'txt_quantidade
        '
        Me.txt_quantidade.Location = New System.Drawing.Point(162, 147)
        Me.txt_quantidade.Name = "txt_quantidade"
        Me.txt_quantidade.Size = New System.Drawing.Size(300, 20)
        Me.txt_quantidade.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 177)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Documento"
        '
        'txt_documento
        '
        Me.txt_documento.Location = New System.Drawing.Point(162, 174)
        Me.txt_documento.Name = "txt_documento"
        Me.txt_documento.Size = New System.Drawing.Size(300, 20)
        Me.txt_documento.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Motivo"
        '
        'txt_motivo
        '
        Me.txt_motivo.Location = New System.Drawing.Point(162, 201)
        Me.txt_motivo.Name = "txt_motivo"
        Me.txt_motivo.Size = New System.Drawing.Size(300, 20)
        Me.txt_motivo.TabIndex = 5
        '
        'bt_salvar
        '
        Me.bt_salvar.Location = New System.Drawing.Point(12, 234)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(110, 30)
        Me.bt_salvar.TabIndex = 6
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.Location = New System.Drawing.Point(128, 234)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(110, 30)
        Me.bt_limpar.TabIndex = 7
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(244, 234)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 8
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'frm_cad_lcto_avulso_estoque
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 276)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_id_produto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_produto)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_estoque)
        Me.Controls.Add(Me.opt_entrada)
        Me.Controls.Add(Me.opt_saida)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_quantidade)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_documento)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_motivo)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_lcto_avulso_estoque"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lançamento Avulso de Estoque"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_produto As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents lbl_produto As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lbl_estoque As Label
    Friend WithEvents opt_entrada As RadioButton
    Friend WithEvents opt_saida As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_quantidade As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_documento As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txt_motivo As TextBox
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_sair As Button
End Class
