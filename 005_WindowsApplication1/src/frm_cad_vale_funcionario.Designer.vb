<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_vale_funcionario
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
        Me.cmb_nome = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_id_usuario = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dt_data_vale = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_valor = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dt_data_para_desconto = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmb_vale_descontado = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Nº do vale"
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
        Me.Label2.Text = "Funcionário"
        '
        'cmb_nome
        '
        Me.cmb_nome.FormattingEnabled = True
        Me.cmb_nome.Location = New System.Drawing.Point(162, 39)
        Me.cmb_nome.Name = "cmb_nome"
        Me.cmb_nome.Size = New System.Drawing.Size(300, 21)
        Me.cmb_nome.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Código"
        '
        'txt_id_usuario
        '
        Me.txt_id_usuario.Location = New System.Drawing.Point(162, 66)
        Me.txt_id_usuario.Name = "txt_id_usuario"
        Me.txt_id_usuario.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_usuario.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Data do vale"
        '
        'dt_data_vale
        '
        Me.dt_data_vale.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_vale.Location = New System.Drawing.Point(162, 93)
        Me.dt_data_vale.Name = "dt_data_vale"
        Me.dt_data_vale.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_vale.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Valor"
        '
        'txt_valor
        '
        Me.txt_valor.Location = New System.Drawing.Point(162, 120)
        Me.txt_valor.Name = "txt_valor"
        Me.txt_valor.Size = New System.Drawing.Size(300, 20)
        Me.txt_valor.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Descontar em"
        '
        'dt_data_para_desconto
        '
        Me.dt_data_para_desconto.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_para_desconto.Location = New System.Drawing.Point(162, 147)
        Me.dt_data_para_desconto.Name = "dt_data_para_desconto"
        Me.dt_data_para_desconto.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_para_desconto.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Descontado"
        '
        'cmb_vale_descontado
        '
        Me.cmb_vale_descontado.FormattingEnabled = True
        Me.cmb_vale_descontado.Location = New System.Drawing.Point(162, 174)
        Me.cmb_vale_descontado.Name = "cmb_vale_descontado"
        Me.cmb_vale_descontado.Size = New System.Drawing.Size(300, 21)
        Me.cmb_vale_descontado.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Observação"
        '
        'txt_observacao
        '
        Me.txt_observacao.Location = New System.Drawing.Point(162, 201)
        Me.txt_observacao.Multiline = True
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(300, 20)
        Me.txt_observacao.TabIndex = 7
        '
        'bt_salvar
        '
        Me.bt_salvar.Location = New System.Drawing.Point(12, 234)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(110, 30)
        Me.bt_salvar.TabIndex = 8
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'bt_excluir
        '
        Me.bt_excluir.Location = New System.Drawing.Point(128, 234)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(110, 30)
        Me.bt_excluir.TabIndex = 9
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.UseVisualStyleBackColor = True
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.Location = New System.Drawing.Point(244, 234)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(110, 30)
        Me.bt_pesquisar.TabIndex = 10
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.Location = New System.Drawing.Point(360, 234)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(110, 30)
        Me.bt_limpar.TabIndex = 11
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(476, 234)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 12
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'frm_cad_vale_funcionario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 276)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_id_interno)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb_nome)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_id_usuario)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dt_data_vale)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_valor)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.dt_data_para_desconto)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmb_vale_descontado)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_observacao)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_vale_funcionario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Vale de Funcionário"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_interno As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmb_nome As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_id_usuario As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents dt_data_vale As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_valor As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents dt_data_para_desconto As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents cmb_vale_descontado As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txt_observacao As TextBox
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_excluir As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_sair As Button
End Class
