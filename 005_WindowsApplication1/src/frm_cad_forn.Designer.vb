<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_forn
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
        Me.txt_codigo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_razao_social = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_nome_fantasia = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_cnpj = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt_endereco = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_bairro = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_cidade = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_telefone_01 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_telefone_02 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_vendedor = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_telefone_vendedor = New System.Windows.Forms.TextBox()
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
        Me.Label1.Text = "Código"
        '
        'txt_codigo
        '
        Me.txt_codigo.Location = New System.Drawing.Point(162, 12)
        Me.txt_codigo.Name = "txt_codigo"
        Me.txt_codigo.Size = New System.Drawing.Size(300, 20)
        Me.txt_codigo.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Razão social"
        '
        'txt_razao_social
        '
        Me.txt_razao_social.Location = New System.Drawing.Point(162, 39)
        Me.txt_razao_social.Name = "txt_razao_social"
        Me.txt_razao_social.Size = New System.Drawing.Size(300, 20)
        Me.txt_razao_social.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Nome fantasia"
        '
        'txt_nome_fantasia
        '
        Me.txt_nome_fantasia.Location = New System.Drawing.Point(162, 66)
        Me.txt_nome_fantasia.Name = "txt_nome_fantasia"
        Me.txt_nome_fantasia.Size = New System.Drawing.Size(300, 20)
        Me.txt_nome_fantasia.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "C.N.P.J."
        '
        'txt_cnpj
        '
        Me.txt_cnpj.Location = New System.Drawing.Point(162, 93)
        Me.txt_cnpj.Name = "txt_cnpj"
        Me.txt_cnpj.Size = New System.Drawing.Size(300, 20)
        Me.txt_cnpj.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Endereço"
        '
        'txt_endereco
        '
        Me.txt_endereco.Location = New System.Drawing.Point(162, 120)
        Me.txt_endereco.Name = "txt_endereco"
        Me.txt_endereco.Size = New System.Drawing.Size(300, 20)
        Me.txt_endereco.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Bairro"
        '
        'txt_bairro
        '
        Me.txt_bairro.Location = New System.Drawing.Point(162, 147)
        Me.txt_bairro.Name = "txt_bairro"
        Me.txt_bairro.Size = New System.Drawing.Size(300, 20)
        Me.txt_bairro.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Cidade"
        '
        'txt_cidade
        '
        Me.txt_cidade.Location = New System.Drawing.Point(162, 174)
        Me.txt_cidade.Name = "txt_cidade"
        Me.txt_cidade.Size = New System.Drawing.Size(300, 20)
        Me.txt_cidade.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Telefone 1"
        '
        'txt_telefone_01
        '
        Me.txt_telefone_01.Location = New System.Drawing.Point(162, 201)
        Me.txt_telefone_01.Name = "txt_telefone_01"
        Me.txt_telefone_01.Size = New System.Drawing.Size(300, 20)
        Me.txt_telefone_01.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 231)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Telefone 2"
        '
        'txt_telefone_02
        '
        Me.txt_telefone_02.Location = New System.Drawing.Point(162, 228)
        Me.txt_telefone_02.Name = "txt_telefone_02"
        Me.txt_telefone_02.Size = New System.Drawing.Size(300, 20)
        Me.txt_telefone_02.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 258)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Vendedor"
        '
        'txt_vendedor
        '
        Me.txt_vendedor.Location = New System.Drawing.Point(162, 255)
        Me.txt_vendedor.Name = "txt_vendedor"
        Me.txt_vendedor.Size = New System.Drawing.Size(300, 20)
        Me.txt_vendedor.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 285)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Telefone do vendedor"
        '
        'txt_telefone_vendedor
        '
        Me.txt_telefone_vendedor.Location = New System.Drawing.Point(162, 282)
        Me.txt_telefone_vendedor.Name = "txt_telefone_vendedor"
        Me.txt_telefone_vendedor.Size = New System.Drawing.Size(300, 20)
        Me.txt_telefone_vendedor.TabIndex = 10
        '
        'bt_salvar
        '
        Me.bt_salvar.Location = New System.Drawing.Point(12, 315)
        Me.bt_salvar.Name = "bt_salvar"
        Me.bt_salvar.Size = New System.Drawing.Size(110, 30)
        Me.bt_salvar.TabIndex = 11
        Me.bt_salvar.Text = "Salvar [F2]"
        Me.bt_salvar.UseVisualStyleBackColor = True
        '
        'bt_excluir
        '
        Me.bt_excluir.Location = New System.Drawing.Point(128, 315)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(110, 30)
        Me.bt_excluir.TabIndex = 12
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.UseVisualStyleBackColor = True
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.Location = New System.Drawing.Point(244, 315)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(110, 30)
        Me.bt_pesquisar.TabIndex = 13
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.UseVisualStyleBackColor = True
        '
        'bt_limpar
        '
        Me.bt_limpar.Location = New System.Drawing.Point(360, 315)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(110, 30)
        Me.bt_limpar.TabIndex = 14
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Location = New System.Drawing.Point(476, 315)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(110, 30)
        Me.bt_sair.TabIndex = 15
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'frm_cad_forn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(604, 357)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt_codigo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_razao_social)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_nome_fantasia)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_cnpj)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt_endereco)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt_bairro)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt_cidade)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_telefone_01)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt_telefone_02)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt_vendedor)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_telefone_vendedor)
        Me.Controls.Add(Me.bt_salvar)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.bt_sair)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_cad_forn"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro e Manutenção de Fornecedor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txt_codigo As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txt_razao_social As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt_nome_fantasia As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txt_cnpj As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txt_endereco As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txt_bairro As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txt_cidade As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txt_telefone_01 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txt_telefone_02 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txt_vendedor As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txt_telefone_vendedor As TextBox
    Friend WithEvents bt_salvar As Button
    Friend WithEvents bt_excluir As Button
    Friend WithEvents bt_pesquisar As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_sair As Button
End Class
