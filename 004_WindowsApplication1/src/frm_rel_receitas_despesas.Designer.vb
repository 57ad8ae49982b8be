<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rel_receitas_despesas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.txt_id_historico_inicial = New System.Windows.Forms.TextBox()
        Me.txt_id_historico_final = New System.Windows.Forms.TextBox()
        Me.txt_id_conta_contabil_inicial = New System.Windows.Forms.TextBox()
        Me.txt_id_conta_contabil_final = New System.Windows.Forms.TextBox()
        Me.cmb_id_conta_corrente_inicial = New System.Windows.Forms.ComboBox()
        Me.cmb_id_conta_corrente_final = New System.Windows.Forms.ComboBox()
        Me.bt_apresentar = New System.Windows.Forms.Button()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_gerar = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmb_filtrar = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_ccusto_inicial = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_ccusto_final = New System.Windows.Forms.TextBox()
        Me.chk_somatoria_zerada = New System.Windows.Forms.CheckBox()
        Me.dbg_resumo = New System.Windows.Forms.DataGridView()
        Me.ct_corrente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hist_conta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d_c = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hist_ct_cont = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_credito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_debito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.saldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_vsoma1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_vsoma2 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_vsoma_total = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmb_conta_corrente = New System.Windows.Forms.ComboBox()
        Me.cmb_historico_conta = New System.Windows.Forms.ComboBox()
        Me.cmb_conta_contabil = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmb_tipo_despesa = New System.Windows.Forms.ComboBox()
        CType(Me.dbg_resumo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Data inicial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Data final"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Id Histórico Inicial"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Id Histórico Final"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(143, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Id Conta Contabil Inicial"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Id Conta Contabil Final"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 209)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Id Conta Corrente Inicial"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 243)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(138, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Id Conta Corrente Final"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(170, 9)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(121, 20)
        Me.dt_data_inicial.TabIndex = 8
        '
        'dt_data_final
        '
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(170, 40)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(121, 20)
        Me.dt_data_final.TabIndex = 9
        '
        'txt_id_historico_inicial
        '
        Me.txt_id_historico_inicial.Location = New System.Drawing.Point(170, 76)
        Me.txt_id_historico_inicial.Name = "txt_id_historico_inicial"
        Me.txt_id_historico_inicial.Size = New System.Drawing.Size(121, 20)
        Me.txt_id_historico_inicial.TabIndex = 10
        '
        'txt_id_historico_final
        '
        Me.txt_id_historico_final.Location = New System.Drawing.Point(170, 105)
        Me.txt_id_historico_final.Name = "txt_id_historico_final"
        Me.txt_id_historico_final.Size = New System.Drawing.Size(121, 20)
        Me.txt_id_historico_final.TabIndex = 11
        '
        'txt_id_conta_contabil_inicial
        '
        Me.txt_id_conta_contabil_inicial.Location = New System.Drawing.Point(170, 141)
        Me.txt_id_conta_contabil_inicial.Name = "txt_id_conta_contabil_inicial"
        Me.txt_id_conta_contabil_inicial.Size = New System.Drawing.Size(121, 20)
        Me.txt_id_conta_contabil_inicial.TabIndex = 12
        '
        'txt_id_conta_contabil_final
        '
        Me.txt_id_conta_contabil_final.Location = New System.Drawing.Point(170, 174)
        Me.txt_id_conta_contabil_final.Name = "txt_id_conta_contabil_final"
        Me.txt_id_conta_contabil_final.Size = New System.Drawing.Size(121, 20)
        Me.txt_id_conta_contabil_final.TabIndex = 13
        '
        'cmb_id_conta_corrente_inicial
        '
        Me.cmb_id_conta_corrente_inicial.FormattingEnabled = True
        Me.cmb_id_conta_corrente_inicial.Location = New System.Drawing.Point(170, 209)
        Me.cmb_id_conta_corrente_inicial.Name = "cmb_id_conta_corrente_inicial"
        Me.cmb_id_conta_corrente_inicial.Size = New System.Drawing.Size(121, 21)
        Me.cmb_id_conta_corrente_inicial.TabIndex = 14
        '
        'cmb_id_conta_corrente_final
        '
        Me.cmb_id_conta_corrente_final.FormattingEnabled = True
        Me.cmb_id_conta_corrente_final.Location = New System.Drawing.Point(170, 243)
        Me.cmb_id_conta_corrente_final.Name = "cmb_id_conta_corrente_final"
        Me.cmb_id_conta_corrente_final.Size = New System.Drawing.Size(121, 21)
        Me.cmb_id_conta_corrente_final.TabIndex = 15
        '
        'bt_apresentar
        '
        Me.bt_apresentar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_apresentar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_apresentar.Image = My.Resources.Resources.pesquisar1
        Me.bt_apresentar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_apresentar.Location = New System.Drawing.Point(512, 16)
        Me.bt_apresentar.Name = "bt_apresentar"
        Me.bt_apresentar.Size = New System.Drawing.Size(124, 46)
        Me.bt_apresentar.TabIndex = 4
        Me.bt_apresentar.Text = "Filtrar [F5]"
        Me.bt_apresentar.UseVisualStyleBackColor = True
        '
        'bt_sair
        '
        Me.bt_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sair.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_sair.Image = My.Resources.Resources.sair
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(642, 16)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(124, 46)
        Me.bt_sair.TabIndex = 3
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'bt_gerar
        '
        Me.bt_gerar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_gerar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.bt_gerar.Image = My.Resources.Resources.ler
        Me.bt_gerar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_gerar.Location = New System.Drawing.Point(382, 16)
        Me.bt_gerar.Name = "bt_gerar"
        Me.bt_gerar.Size = New System.Drawing.Size(124, 46)
        Me.bt_gerar.TabIndex = 2
        Me.bt_gerar.Text = "Gerar [F4]"
        Me.bt_gerar.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(12, 339)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(106, 13)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Filtrar balancete?"
        '
        'cmb_filtrar
        '
        Me.cmb_filtrar.FormattingEnabled = True
        Me.cmb_filtrar.Items.AddRange(New Object() {"Sim", "Nao"})
        Me.cmb_filtrar.Location = New System.Drawing.Point(170, 339)
        Me.cmb_filtrar.Name = "cmb_filtrar"
        Me.cmb_filtrar.Size = New System.Drawing.Size(121, 21)
        Me.cmb_filtrar.TabIndex = 18
        Me.cmb_filtrar.Text = "Sim"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(12, 277)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 13)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "Centro custo inicial"
        '
        'txt_ccusto_inicial
        '
        Me.txt_ccusto_inicial.Location = New System.Drawing.Point(170, 277)
        Me.txt_ccusto_inicial.Name = "txt_ccusto_inicial"
        Me.txt_ccusto_inicial.Size = New System.Drawing.Size(121, 20)
        Me.txt_ccusto_inicial.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(12, 305)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(125, 13)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Centro de custo final"
        '
        'txt_ccusto_final
        '
        Me.txt_ccusto_final.Location = New System.Drawing.Point(170, 305)
        Me.txt_ccusto_final.Name = "txt_ccusto_final"
        Me.txt_ccusto_final.Size = New System.Drawing.Size(121, 20)
        Me.txt_ccusto_final.TabIndex = 17
        '
        'chk_somatoria_zerada
        '
        Me.chk_somatoria_zerada.AutoSize = True
        Me.chk_somatoria_zerada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_somatoria_zerada.ForeColor = System.Drawing.Color.Red
        Me.chk_somatoria_zerada.Location = New System.Drawing.Point(12, 371)
        Me.chk_somatoria_zerada.Name = "chk_somatoria_zerada"
        Me.chk_somatoria_zerada.Size = New System.Drawing.Size(157, 17)
        Me.chk_somatoria_zerada.TabIndex = 47
        Me.chk_somatoria_zerada.Text = "Com somatória zerada?"
        Me.chk_somatoria_zerada.UseVisualStyleBackColor = True
        '
        'dbg_resumo
        '
        Me.dbg_resumo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_resumo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ct_corrente, Me.hist_conta, Me.d_c, Me.hist_ct_cont, Me.vlr_credito, Me.vlr_debito, Me.saldo})
        Me.dbg_resumo.Location = New System.Drawing.Point(308, 38)
        Me.dbg_resumo.Name = "dbg_resumo"
        Me.dbg_resumo.Size = New System.Drawing.Size(826, 285)
        Me.dbg_resumo.TabIndex = 48
        '
        'ct_corrente
        '
        Me.ct_corrente.HeaderText = "Conta Corrente"
        Me.ct_corrente.Name = "ct_corrente"
        '
        'hist_conta
        '
        Me.hist_conta.HeaderText = "Histórico de Conta"
        Me.hist_conta.Name = "hist_conta"
        '
        'd_c
        '
        Me.d_c.HeaderText = "D/C"
        Me.d_c.Name = "d_c"
        '
        'hist_ct_cont
        '
        Me.hist_ct_cont.HeaderText = "Hist.Ct.Contábil"
        Me.hist_ct_cont.Name = "hist_ct_cont"
        '
        'vlr_credito
        '
        Me.vlr_credito.HeaderText = "Vlr.Crédito"
        Me.vlr_credito.Name = "vlr_credito"
        '
        'vlr_debito
        '
        Me.vlr_debito.HeaderText = "Vlr.Débito"
        Me.vlr_debito.Name = "vlr_debito"
        '
        'saldo
        '
        Me.saldo.HeaderText = "Saldo"
        Me.saldo.Name = "saldo"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(25, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 16)
        Me.Label12.TabIndex = 49
        Me.Label12.Text = "Crédito"
        '
        'txt_vsoma1
        '
        Me.txt_vsoma1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vsoma1.ForeColor = System.Drawing.Color.Green
        Me.txt_vsoma1.Location = New System.Drawing.Point(87, 18)
        Me.txt_vsoma1.Name = "txt_vsoma1"
        Me.txt_vsoma1.Size = New System.Drawing.Size(131, 22)
        Me.txt_vsoma1.TabIndex = 50
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(318, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 16)
        Me.Label13.TabIndex = 51
        Me.Label13.Text = "Débito"
        '
        'txt_vsoma2
        '
        Me.txt_vsoma2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vsoma2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt_vsoma2.Location = New System.Drawing.Point(380, 18)
        Me.txt_vsoma2.Name = "txt_vsoma2"
        Me.txt_vsoma2.Size = New System.Drawing.Size(131, 22)
        Me.txt_vsoma2.TabIndex = 52
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(599, 18)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(49, 16)
        Me.Label14.TabIndex = 53
        Me.Label14.Text = "Saldo"
        '
        'txt_vsoma_total
        '
        Me.txt_vsoma_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_vsoma_total.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_vsoma_total.Location = New System.Drawing.Point(661, 18)
        Me.txt_vsoma_total.Name = "txt_vsoma_total"
        Me.txt_vsoma_total.Size = New System.Drawing.Size(133, 22)
        Me.txt_vsoma_total.TabIndex = 54
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.Controls.Add(Me.txt_vsoma2)
        Me.Panel1.Controls.Add(Me.txt_vsoma_total)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.txt_vsoma1)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Location = New System.Drawing.Point(308, 337)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(826, 55)
        Me.Panel1.TabIndex = 55
        '
        'cmb_conta_corrente
        '
        Me.cmb_conta_corrente.FormattingEnabled = True
        Me.cmb_conta_corrente.Location = New System.Drawing.Point(308, 9)
        Me.cmb_conta_corrente.Name = "cmb_conta_corrente"
        Me.cmb_conta_corrente.Size = New System.Drawing.Size(114, 21)
        Me.cmb_conta_corrente.TabIndex = 56
        '
        'cmb_historico_conta
        '
        Me.cmb_historico_conta.FormattingEnabled = True
        Me.cmb_historico_conta.Location = New System.Drawing.Point(428, 9)
        Me.cmb_historico_conta.Name = "cmb_historico_conta"
        Me.cmb_historico_conta.Size = New System.Drawing.Size(218, 21)
        Me.cmb_historico_conta.TabIndex = 57
        '
        'cmb_conta_contabil
        '
        Me.cmb_conta_contabil.FormattingEnabled = True
        Me.cmb_conta_contabil.Location = New System.Drawing.Point(652, 9)
        Me.cmb_conta_contabil.Name = "cmb_conta_contabil"
        Me.cmb_conta_contabil.Size = New System.Drawing.Size(218, 21)
        Me.cmb_conta_contabil.TabIndex = 58
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel2.Controls.Add(Me.bt_apresentar)
        Me.Panel2.Controls.Add(Me.bt_gerar)
        Me.Panel2.Controls.Add(Me.bt_sair)
        Me.Panel2.Location = New System.Drawing.Point(11, 407)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1123, 75)
        Me.Panel2.TabIndex = 59
        '
        'cmb_tipo_despesa
        '
        Me.cmb_tipo_despesa.FormattingEnabled = True
        Me.cmb_tipo_despesa.Items.AddRange(New Object() {"DF - Despesas Fixa", "DV - Despesas Variáveis", "FR - Fornecedores"})
        Me.cmb_tipo_despesa.Location = New System.Drawing.Point(876, 8)
        Me.cmb_tipo_despesa.Name = "cmb_tipo_despesa"
        Me.cmb_tipo_despesa.Size = New System.Drawing.Size(258, 21)
        Me.cmb_tipo_despesa.TabIndex = 60
        '
        'frm_rel_receitas_despesas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1148, 495)
        Me.Controls.Add(Me.cmb_tipo_despesa)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmb_conta_contabil)
        Me.Controls.Add(Me.cmb_historico_conta)
        Me.Controls.Add(Me.cmb_conta_corrente)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.dbg_resumo)
        Me.Controls.Add(Me.chk_somatoria_zerada)
        Me.Controls.Add(Me.txt_ccusto_final)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txt_ccusto_inicial)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmb_filtrar)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmb_id_conta_corrente_final)
        Me.Controls.Add(Me.cmb_id_conta_corrente_inicial)
        Me.Controls.Add(Me.txt_id_conta_contabil_final)
        Me.Controls.Add(Me.txt_id_conta_contabil_inicial)
        Me.Controls.Add(Me.txt_id_historico_final)
        Me.Controls.Add(Me.txt_id_historico_inicial)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(262, 1)
        Me.Name = "frm_rel_receitas_despesas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatórios de Despesa de Receita"
        CType(Me.dbg_resumo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents txt_id_historico_inicial As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_historico_final As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_conta_contabil_inicial As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_conta_contabil_final As System.Windows.Forms.TextBox
    Friend WithEvents cmb_id_conta_corrente_inicial As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_id_conta_corrente_final As System.Windows.Forms.ComboBox
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmb_filtrar As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_ccusto_inicial As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_ccusto_final As System.Windows.Forms.TextBox
    Friend WithEvents chk_somatoria_zerada As System.Windows.Forms.CheckBox
    Friend WithEvents dbg_resumo As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_vsoma1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_vsoma2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txt_vsoma_total As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bt_apresentar As System.Windows.Forms.Button
    Friend WithEvents ct_corrente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hist_conta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents hist_ct_cont As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vlr_credito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vlr_debito As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents saldo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmb_conta_corrente As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_historico_conta As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_conta_contabil As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmb_tipo_despesa As System.Windows.Forms.ComboBox
End Class
