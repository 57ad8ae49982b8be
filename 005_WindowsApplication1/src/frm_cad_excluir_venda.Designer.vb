<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_excluir_venda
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
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_limpar = New System.Windows.Forms.Button()
        Me.bt_excluir = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.bt_ok = New System.Windows.Forms.Button()
        Me.txt_senha = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_usuario = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.grp_venda = New System.Windows.Forms.GroupBox()
        Me.chk_permanecer_venda = New System.Windows.Forms.CheckBox()
        Me.chk_excluir_para_alteracao = New System.Windows.Forms.CheckBox()
        Me.chk_excluir_acompanhamento = New System.Windows.Forms.CheckBox()
        Me.txt_id_orcamento = New System.Windows.Forms.TextBox()
        Me.lbl_id_orcamento = New System.Windows.Forms.Label()
        Me.txt_id_venda = New System.Windows.Forms.TextBox()
        Me.txt_motivo = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txt_total = New System.Windows.Forms.TextBox()
        Me.txt_descricao_cp = New System.Windows.Forms.TextBox()
        Me.txt_id_cp = New System.Windows.Forms.TextBox()
        Me.txt_descricao_fp = New System.Windows.Forms.TextBox()
        Me.txt_id_fp = New System.Windows.Forms.TextBox()
        Me.txt_razao_social = New System.Windows.Forms.TextBox()
        Me.txt_id_cliente = New System.Windows.Forms.TextBox()
        Me.dt_data_venda = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3.SuspendLayout
        Me.grp_venda.SuspendLayout
        Me.GroupBox4.SuspendLayout
        Me.SuspendLayout
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(12, 108)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 11
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = false
        '
        'bt_limpar
        '
        Me.bt_limpar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_limpar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_limpar.ForeColor = System.Drawing.Color.White
        Me.bt_limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_limpar.Location = New System.Drawing.Point(12, 61)
        Me.bt_limpar.Name = "bt_limpar"
        Me.bt_limpar.Size = New System.Drawing.Size(135, 45)
        Me.bt_limpar.TabIndex = 10
        Me.bt_limpar.Text = "Limpar [F5]"
        Me.bt_limpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_limpar.UseVisualStyleBackColor = false
        '
        'bt_excluir
        '
        Me.bt_excluir.BackColor = System.Drawing.Color.SlateGray
        Me.bt_excluir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.bt_excluir.ForeColor = System.Drawing.Color.White
        Me.bt_excluir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_excluir.Location = New System.Drawing.Point(12, 13)
        Me.bt_excluir.Name = "bt_excluir"
        Me.bt_excluir.Size = New System.Drawing.Size(135, 45)
        Me.bt_excluir.TabIndex = 9
        Me.bt_excluir.Text = "Excluir [F3]"
        Me.bt_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_excluir.UseVisualStyleBackColor = false
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.bt_ok)
        Me.GroupBox3.Controls.Add(Me.txt_senha)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txt_usuario)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(163, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(787, 70)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.Text = "Identificação"
        '
        'bt_ok
        '
        Me.bt_ok.BackColor = System.Drawing.Color.SlateGray
        Me.bt_ok.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_ok.ForeColor = System.Drawing.Color.White
        Me.bt_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_ok.Location = New System.Drawing.Point(548, 27)
        Me.bt_ok.Name = "bt_ok"
        Me.bt_ok.Size = New System.Drawing.Size(135, 21)
        Me.bt_ok.TabIndex = 3
        Me.bt_ok.Text = "&Ok"
        Me.bt_ok.UseVisualStyleBackColor = false
        '
        'txt_senha
        '
        Me.txt_senha.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txt_senha.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_senha.ForeColor = System.Drawing.Color.Black
        Me.txt_senha.Location = New System.Drawing.Point(421, 29)
        Me.txt_senha.Name = "txt_senha"
        Me.txt_senha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_senha.Size = New System.Drawing.Size(100, 20)
        Me.txt_senha.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(380, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Senha"
        '
        'txt_usuario
        '
        Me.txt_usuario.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txt_usuario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_usuario.ForeColor = System.Drawing.Color.Black
        Me.txt_usuario.Location = New System.Drawing.Point(226, 29)
        Me.txt_usuario.Name = "txt_usuario"
        Me.txt_usuario.Size = New System.Drawing.Size(100, 20)
        Me.txt_usuario.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(180, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Usuário"
        '
        'grp_venda
        '
        Me.grp_venda.Controls.Add(Me.chk_permanecer_venda)
        Me.grp_venda.Controls.Add(Me.chk_excluir_para_alteracao)
        Me.grp_venda.Controls.Add(Me.chk_excluir_acompanhamento)
        Me.grp_venda.Controls.Add(Me.txt_id_orcamento)
        Me.grp_venda.Controls.Add(Me.lbl_id_orcamento)
        Me.grp_venda.Controls.Add(Me.txt_id_venda)
        Me.grp_venda.Controls.Add(Me.txt_motivo)
        Me.grp_venda.Controls.Add(Me.Label8)
        Me.grp_venda.Controls.Add(Me.GroupBox4)
        Me.grp_venda.Controls.Add(Me.Label1)
        Me.grp_venda.Enabled = false
        Me.grp_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.grp_venda.ForeColor = System.Drawing.Color.Black
        Me.grp_venda.Location = New System.Drawing.Point(163, 83)
        Me.grp_venda.Name = "grp_venda"
        Me.grp_venda.Size = New System.Drawing.Size(785, 325)
        Me.grp_venda.TabIndex = 4
        Me.grp_venda.TabStop = false
        Me.grp_venda.Text = "Venda"
        '
        'chk_permanecer_venda
        '
        Me.chk_permanecer_venda.AutoSize = true
        Me.chk_permanecer_venda.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_permanecer_venda.ForeColor = System.Drawing.Color.Red
        Me.chk_permanecer_venda.Location = New System.Drawing.Point(171, 270)
        Me.chk_permanecer_venda.Name = "chk_permanecer_venda"
        Me.chk_permanecer_venda.Size = New System.Drawing.Size(187, 17)
        Me.chk_permanecer_venda.TabIndex = 12
        Me.chk_permanecer_venda.Text = "Permanecer dados venda excluida"
        Me.chk_permanecer_venda.UseVisualStyleBackColor = true
        '
        'chk_excluir_para_alteracao
        '
        Me.chk_excluir_para_alteracao.AutoSize = true
        Me.chk_excluir_para_alteracao.Checked = true
        Me.chk_excluir_para_alteracao.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_excluir_para_alteracao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_excluir_para_alteracao.ForeColor = System.Drawing.Color.Red
        Me.chk_excluir_para_alteracao.Location = New System.Drawing.Point(20, 269)
        Me.chk_excluir_para_alteracao.Name = "chk_excluir_para_alteracao"
        Me.chk_excluir_para_alteracao.Size = New System.Drawing.Size(131, 17)
        Me.chk_excluir_para_alteracao.TabIndex = 11
        Me.chk_excluir_para_alteracao.Text = "Excluir para alteração?"
        Me.chk_excluir_para_alteracao.UseVisualStyleBackColor = true
        '
        'chk_excluir_acompanhamento
        '
        Me.chk_excluir_acompanhamento.AutoSize = true
        Me.chk_excluir_acompanhamento.Checked = true
        Me.chk_excluir_acompanhamento.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_excluir_acompanhamento.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_excluir_acompanhamento.ForeColor = System.Drawing.Color.Red
        Me.chk_excluir_acompanhamento.Location = New System.Drawing.Point(20, 245)
        Me.chk_excluir_acompanhamento.Name = "chk_excluir_acompanhamento"
        Me.chk_excluir_acompanhamento.Size = New System.Drawing.Size(196, 17)
        Me.chk_excluir_acompanhamento.TabIndex = 10
        Me.chk_excluir_acompanhamento.Text = "Excluir acompanhamento da venda?"
        Me.chk_excluir_acompanhamento.UseVisualStyleBackColor = true
        '
        'txt_id_orcamento
        '
        Me.txt_id_orcamento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_orcamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_id_orcamento.ForeColor = System.Drawing.Color.Black
        Me.txt_id_orcamento.Location = New System.Drawing.Point(419, 16)
        Me.txt_id_orcamento.Name = "txt_id_orcamento"
        Me.txt_id_orcamento.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_orcamento.TabIndex = 6
        '
        'lbl_id_orcamento
        '
        Me.lbl_id_orcamento.AutoSize = true
        Me.lbl_id_orcamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lbl_id_orcamento.ForeColor = System.Drawing.Color.Black
        Me.lbl_id_orcamento.Location = New System.Drawing.Point(344, 19)
        Me.lbl_id_orcamento.Name = "lbl_id_orcamento"
        Me.lbl_id_orcamento.Size = New System.Drawing.Size(72, 13)
        Me.lbl_id_orcamento.TabIndex = 9
        Me.lbl_id_orcamento.Text = "Id  orçamento"
        '
        'txt_id_venda
        '
        Me.txt_id_venda.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txt_id_venda.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_id_venda.ForeColor = System.Drawing.Color.Black
        Me.txt_id_venda.Location = New System.Drawing.Point(226, 16)
        Me.txt_id_venda.Name = "txt_id_venda"
        Me.txt_id_venda.Size = New System.Drawing.Size(100, 20)
        Me.txt_id_venda.TabIndex = 5
        '
        'txt_motivo
        '
        Me.txt_motivo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_motivo.ForeColor = System.Drawing.Color.Red
        Me.txt_motivo.Location = New System.Drawing.Point(68, 219)
        Me.txt_motivo.Name = "txt_motivo"
        Me.txt_motivo.Size = New System.Drawing.Size(711, 20)
        Me.txt_motivo.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Location = New System.Drawing.Point(26, 222)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Motivo"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.White
        Me.GroupBox4.Controls.Add(Me.txt_total)
        Me.GroupBox4.Controls.Add(Me.txt_descricao_cp)
        Me.GroupBox4.Controls.Add(Me.txt_id_cp)
        Me.GroupBox4.Controls.Add(Me.txt_descricao_fp)
        Me.GroupBox4.Controls.Add(Me.txt_id_fp)
        Me.GroupBox4.Controls.Add(Me.txt_razao_social)
        Me.GroupBox4.Controls.Add(Me.txt_id_cliente)
        Me.GroupBox4.Controls.Add(Me.dt_data_venda)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Enabled = false
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.GroupBox4.ForeColor = System.Drawing.Color.Black
        Me.GroupBox4.Location = New System.Drawing.Point(8, 45)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(768, 164)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.Text = "Dados da venda"
        '
        'txt_total
        '
        Me.txt_total.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_total.Location = New System.Drawing.Point(161, 134)
        Me.txt_total.Name = "txt_total"
        Me.txt_total.Size = New System.Drawing.Size(134, 20)
        Me.txt_total.TabIndex = 15
        '
        'txt_descricao_cp
        '
        Me.txt_descricao_cp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_descricao_cp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_descricao_cp.Location = New System.Drawing.Point(253, 108)
        Me.txt_descricao_cp.Name = "txt_descricao_cp"
        Me.txt_descricao_cp.Size = New System.Drawing.Size(297, 20)
        Me.txt_descricao_cp.TabIndex = 12
        '
        'txt_id_cp
        '
        Me.txt_id_cp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_cp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_id_cp.Location = New System.Drawing.Point(161, 108)
        Me.txt_id_cp.Name = "txt_id_cp"
        Me.txt_id_cp.Size = New System.Drawing.Size(85, 20)
        Me.txt_id_cp.TabIndex = 11
        '
        'txt_descricao_fp
        '
        Me.txt_descricao_fp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_descricao_fp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_descricao_fp.Location = New System.Drawing.Point(253, 80)
        Me.txt_descricao_fp.Name = "txt_descricao_fp"
        Me.txt_descricao_fp.Size = New System.Drawing.Size(297, 20)
        Me.txt_descricao_fp.TabIndex = 10
        '
        'txt_id_fp
        '
        Me.txt_id_fp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_fp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_id_fp.Location = New System.Drawing.Point(161, 80)
        Me.txt_id_fp.Name = "txt_id_fp"
        Me.txt_id_fp.Size = New System.Drawing.Size(85, 20)
        Me.txt_id_fp.TabIndex = 9
        '
        'txt_razao_social
        '
        Me.txt_razao_social.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_razao_social.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_razao_social.Location = New System.Drawing.Point(253, 53)
        Me.txt_razao_social.Name = "txt_razao_social"
        Me.txt_razao_social.Size = New System.Drawing.Size(503, 20)
        Me.txt_razao_social.TabIndex = 8
        '
        'txt_id_cliente
        '
        Me.txt_id_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txt_id_cliente.Location = New System.Drawing.Point(161, 53)
        Me.txt_id_cliente.Name = "txt_id_cliente"
        Me.txt_id_cliente.Size = New System.Drawing.Size(85, 20)
        Me.txt_id_cliente.TabIndex = 7
        '
        'dt_data_venda
        '
        Me.dt_data_venda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.dt_data_venda.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_venda.Location = New System.Drawing.Point(161, 25)
        Me.dt_data_venda.Name = "dt_data_venda"
        Me.dt_data_venda.Size = New System.Drawing.Size(100, 20)
        Me.dt_data_venda.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.Location = New System.Drawing.Point(80, 138)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(79, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Total da venda"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.Location = New System.Drawing.Point(35, 111)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Condição de pagamento"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4.Location = New System.Drawing.Point(51, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Forma de pagamento"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.Location = New System.Drawing.Point(119, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Cliente"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(80, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Data da venda"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(173, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Id Venda"
        '
        'frm_cad_excluir_venda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!,13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(962, 419)
        Me.Controls.Add(Me.bt_excluir)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_limpar)
        Me.Controls.Add(Me.grp_venda)
        Me.Controls.Add(Me.GroupBox3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = true
        Me.Name = "frm_cad_excluir_venda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Exclusão de Venda"
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.grp_venda.ResumeLayout(false)
        Me.grp_venda.PerformLayout
        Me.GroupBox4.ResumeLayout(false)
        Me.GroupBox4.PerformLayout
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents bt_sair As Button
    Friend WithEvents bt_limpar As Button
    Friend WithEvents bt_excluir As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents grp_venda As GroupBox
    Friend WithEvents txt_id_venda As TextBox
    Friend WithEvents txt_motivo As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txt_total As TextBox
    Friend WithEvents txt_descricao_cp As TextBox
    Friend WithEvents txt_id_cp As TextBox
    Friend WithEvents txt_descricao_fp As TextBox
    Friend WithEvents txt_id_fp As TextBox
    Friend WithEvents txt_razao_social As TextBox
    Friend WithEvents txt_id_cliente As TextBox
    Friend WithEvents dt_data_venda As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_senha As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txt_usuario As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents bt_ok As Button
    Friend WithEvents txt_id_orcamento As TextBox
    Friend WithEvents lbl_id_orcamento As Label
    Friend WithEvents chk_excluir_acompanhamento As CheckBox
    Friend WithEvents chk_excluir_para_alteracao As CheckBox
    Friend WithEvents chk_permanecer_venda As CheckBox
End Class
