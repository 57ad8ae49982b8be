<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_controle_indicador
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
        Me.chk_arquiteto = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_razao_social_1 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_id_cliente_1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_id_venda_1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dt_data_venda_1 = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_valor_bruto_venda = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_valor_credito = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmb_status = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_observacao = New System.Windows.Forms.TextBox()
        Me.bt_salvar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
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
        'chk_arquiteto
        '
        Me.chk_arquiteto.AutoSize = True
        Me.chk_arquiteto.Location = New System.Drawing.Point(162, 39)
        Me.chk_arquiteto.Name = "chk_arquiteto"
        Me.chk_arquiteto.TabIndex = 1
        Me.chk_arquiteto.Text = "Arquiteto"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Indicador"
        '
        'cmb_razao_social_1
        '
        Me.cmb_razao_social_1.FormattingEnabled = True
        Me.cmb_razao_social_1.Location = New System.Drawing.Point(162, 66)
        Me.cmb_razao_social_1.Name = "cmb_razao_social_1"
        Me.cmb_razao_social_1.Size = New System.Drawing.Size(300, 21)
        Me.cmb_razao_social_1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Código"
        '
        'txt_id_cliente_1
        '
        Me.txt_id_cliente_1.Location = New System.Drawing.Point(162, 93)
        Me.txt_id_cliente_1.Name = "txt_id_cliente_1"
        Me.txt_id_cliente_1.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_cliente_1.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Venda"
        '
        'txt_id_venda_1
        '
        Me.txt_id_venda_1.Location = New System.Drawing.Point(162, 120)
        Me.txt_id_venda_1.Name = "txt_id_venda_1"
        Me.txt_id_venda_1.Size = New System.Drawing.Size(300, 20)
        Me.txt_id_venda_1.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Data"
        '
        'dt_data_venda_1
        '
        Me.dt_data_venda_1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dt_data_venda_1.Location = New System.Drawing.Point(162, 147)
        Me.dt_data_venda_1.Name = "dt_data_venda_1"
        Me.dt_data_venda_1.Size = New System.Drawing.Size(110, 20)
        Me.dt_data_venda_1.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 177)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Valor da venda"
        '
        'txt_valor_bruto_venda
        '
        Me.txt_valor_bruto_venda.Location = New System.Drawing.Point(162, 174)
        Me.txt_valor_bruto_venda.Name = "txt_valor_bruto_venda"
        Me.txt_valor_bruto_venda.Size = New System.Drawing.Size(300, 20)
        Me.txt_valor_bruto_venda.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Crédito"
        '
        'txt_valor_credito
        '
        Me.txt_valor_credito.Location = New System.Drawing.Point(162, 201)
        Me.txt_valor_credito.Name = "txt_valor_credito"
        Me.txt_valor_credito.Size = New System.Drawing.Size(300, 20)
        Me.txt_valor_credito.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 231)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Status"
        '
        'cmb_status
        '
        Me.cmb_status.FormattingEnabled = True
        Me.cmb_status.Location = New System.Drawing.Point(162, 228)
        Me.cmb_status.Name = "cmb_status"
        Me.cmb_status.Size = New System.Drawing.Size(300, 21)
        Me.cmb_status.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 258)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Observação"
        '
        'txt_observacao
        '
        Me.txt_observacao.Location = New System.Drawing.Point(162, 255)
        Me.txt_observacao.Multiline = True
        Me.txt_observacao.Name = "txt_observacao"
        Me.txt_observacao.Size = New System.Drawing.Size(300, 20)
        Me.txt_observacao.TabIndex = 9
        '
        'bt_salvar
        '
        Me.bt_salvar.Location = New System.Drawing.Point(12, 288)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(110, 30)
        Me.bt_salvar.TabIndex = 10
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'bt_excluir
        '
        Me.bt_excluir.Location = New System.Drawing.Point(128, 288)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(110, 30)
        Me.bt_excluir.TabIndex = 11
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.Location = New System.Drawing.Point(244, 288)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(110, 30)
        Me.bt_limpar.TabIndex = 12
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(360, 288)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 13
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'frm_cad_controle_indicador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 330)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_id_interno)
        Me.Controls.Add(Me.chk_arquiteto)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb_razao_social_1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_id_cliente_1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_id_venda_1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dt_data_venda_1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_valor_bruto_venda)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_valor_credito)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmb_status)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_observacao)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_controle_indicador"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Controle de Indicador"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_interno As TextBox
    Friend WithEvents chk_arquiteto As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents cmb_razao_social_1 As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_id_cliente_1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_id_venda_1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents dt_data_venda_1 As DateTimePicker
    Friend WithEvents Label6 As Label
    Friend WithEvents txt_valor_bruto_venda As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_valor_credito As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents cmb_status As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txt_observacao As TextBox
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_excluir As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_sair As Button
End Class
