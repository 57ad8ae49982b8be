<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_controle_montagem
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
        Me.txt_id_interno = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_id_montagem = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_cliente = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_item = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_ambiente = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb_equipe = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dt_data_emissao = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_valor_bruto = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_valor_liquido = New System.Windows.Forms.TextBox()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_pesquisar_venda = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nº interno"
        '
        'txt_id_interno
        '
        Me.txt_id_interno.Location = New System.Drawing.Point(162, 12)
        Me.txt_id_interno.Name = "txt_id_interno"
        Me.txt_id_interno.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_interno.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Montagem"
        '
        'txt_id_montagem
        '
        Me.txt_id_montagem.Location = New System.Drawing.Point(162, 39)
        Me.txt_id_montagem.Name = "txt_id_montagem"
        Me.txt_id_montagem.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_montagem.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Venda"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.Location = New System.Drawing.Point(162, 66)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_venda.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Cliente"
        '
        'lbl_cliente
        '
        Me.lbl_cliente.AutoSize = True
        Me.lbl_cliente.Location = New System.Drawing.Point(162, 96)
        Me.lbl_cliente.Name = "lbl_cliente"
        Me.lbl_cliente.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Item da venda"
        '
        'txt_item
        '
        Me.txt_item.Location = New System.Drawing.Point(162, 120)
        Me.txt_item.Name = "txt_item"
        Me.txt_item.Size = New System.Drawing.Size(300, 20)
        Me.txt_item.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Ambiente"
        '
        'txt_ambiente
        '
        Me.txt_ambiente.Location = New System.Drawing.Point(162, 147)
        Me.txt_ambiente.Name = "txt_ambiente"
        Me.txt_ambiente.Size = New System.Drawing.Size(300, 20)
        Me.txt_ambiente.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Equipe"
        '
        'cmb_equipe
        '
        Me.cmb_equipe.FormattingEnabled = True
        Me.cmb_equipe.Location = New System.Drawing.Point(162, 174)
        Me.cmb_equipe.Name = "cmb_equipe"
        Me.cmb_equipe.Size = New System.Drawing.Size(300, 21)
        Me.cmb_equipe.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Emissão"
        '
        'dt_data_emissao
        '
        Me.dt_data_emissao.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_emissao.Location = New System.Drawing.Point(162, 201)
        Me.dt_data_emissao.Name = "dt_data_emissao"
        Me.dt_data_emissao.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_emissao.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 231)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Valor bruto"
        '
        'txt_valor_bruto
        '
        Me.txt_valor_bruto.Location = New System.Drawing.Point(162, 228)
        Me.txt_valor_bruto.Name = "txt_valor_bruto"
        Me.txt_valor_bruto.Size = New System.Drawing.Size(300, 20)
        Me.txt_valor_bruto.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 258)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Valor líquido"
        '
        'txt_valor_liquido
        '
        Me.txt_valor_liquido.Location = New System.Drawing.Point(162, 255)
        Me.txt_valor_liquido.Name = "txt_valor_liquido"
        Me.txt_valor_liquido.Size = New System.Drawing.Size(300, 20)
        Me.txt_valor_liquido.TabIndex = 8
        '
        'bt_salvar
        '
        Me.bt_salvar.Location = New System.Drawing.Point(12, 288)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(110, 30)
        Me.bt_salvar.TabIndex = 9
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'bt_excluir
        '
        Me.bt_excluir.Location = New System.Drawing.Point(128, 288)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(110, 30)
        Me.bt_excluir.TabIndex = 10
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.UseVisualStyleBackColor = True
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.Location = New System.Drawing.Point(244, 288)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(110, 30)
        Me.bt_pesquisar.TabIndex = 11
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_pesquisar_venda
        '
        Me.bt_pesquisar_venda.Location = New System.Drawing.Point(360, 288)
        Me.bt_pesquisar_venda.Name = "bt_pesquisar_venda"
        Me.bt_pesquisar_venda.Size = New System.Drawing.Size(110, 30)
        Me.bt_pesquisar_venda.TabIndex = 12
        Me.bt_pesquisar_venda.Text = "Pesquisar venda"
        Me.bt_pesquisar_venda.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.Location = New System.Drawing.Point(476, 288)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(110, 30)
        Me.bt_limpar.TabIndex = 13
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(592, 288)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 14
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'frm_cad_controle_montagem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(720, 330)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_id_interno)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_id_montagem)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_id_venda)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_cliente)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_item)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_ambiente)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmb_equipe)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.dt_data_emissao)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_valor_bruto)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_valor_liquido)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_pesquisar_venda)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_controle_montagem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Controle de Montagem"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_interno As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_id_montagem As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_id_venda As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents lbl_cliente As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_item As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txt_ambiente As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cmb_equipe As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents dt_data_emissao As DateTimePicker
    Friend WithEvents Label9 As Label
    Friend WithEvents txt_valor_bruto As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txt_valor_liquido As TextBox
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_excluir As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_pesquisar_venda As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_sair As Button
End Class
