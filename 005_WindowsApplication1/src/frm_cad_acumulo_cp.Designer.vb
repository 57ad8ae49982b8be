<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_cad_acumulo_cp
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
        Me.txt_leitura = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_id_titulo = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_id_parcela = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_id_fornecedor = New System.Windows.Forms.TextBox()
        Me.dbg_titulos = New System.Windows.Forms.DataGridView()
        Me.titulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.parcela = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_fornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_fornecedor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vlr_titulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_h_c = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_historico_conta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_c_c = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_conta_contabil = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.conta_corrente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_ccusto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.descricao_ccusto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.id_empresa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_total_cheques = New System.Windows.Forms.TextBox()
        Me.txt_soma_titulos = New System.Windows.Forms.TextBox()
        Me.txt_diferenca = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dt_data_inicial = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dt_data_final = New System.Windows.Forms.DateTimePicker()
        Me.OPT_DATA = New System.Windows.Forms.RadioButton()
        Me.OPT_LOTE = New System.Windows.Forms.RadioButton()
        Me.Historico_conta = New WindowsApplication1.historico_conta()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.bt_pesquisar = New System.Windows.Forms.Button()
        Me.bt_baixar = New System.Windows.Forms.Button()
        Me.bt_calcular = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.dbg_titulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Historico_conta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(65, 114)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Leitura"
        '
        'txt_leitura
        '
        Me.txt_leitura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_leitura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_leitura.Location = New System.Drawing.Point(108, 110)
        Me.txt_leitura.MaxLength = 50
        Me.txt_leitura.Name = "txt_leitura"
        Me.txt_leitura.Size = New System.Drawing.Size(1097, 20)
        Me.txt_leitura.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(69, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Título"
        '
        'txt_id_titulo
        '
        Me.txt_id_titulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_titulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_titulo.Location = New System.Drawing.Point(108, 139)
        Me.txt_id_titulo.MaxLength = 9
        Me.txt_id_titulo.Name = "txt_id_titulo"
        Me.txt_id_titulo.Size = New System.Drawing.Size(90, 20)
        Me.txt_id_titulo.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(259, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Parcela"
        '
        'txt_id_parcela
        '
        Me.txt_id_parcela.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_parcela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_parcela.Location = New System.Drawing.Point(305, 139)
        Me.txt_id_parcela.MaxLength = 3
        Me.txt_id_parcela.Name = "txt_id_parcela"
        Me.txt_id_parcela.Size = New System.Drawing.Size(90, 20)
        Me.txt_id_parcela.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(470, 143)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Fornecedor"
        '
        'txt_id_fornecedor
        '
        Me.txt_id_fornecedor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_id_fornecedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_id_fornecedor.Location = New System.Drawing.Point(534, 139)
        Me.txt_id_fornecedor.MaxLength = 6
        Me.txt_id_fornecedor.Name = "txt_id_fornecedor"
        Me.txt_id_fornecedor.Size = New System.Drawing.Size(90, 20)
        Me.txt_id_fornecedor.TabIndex = 5
        '
        'dbg_titulos
        '
        Me.dbg_titulos.BackgroundColor = System.Drawing.Color.White
        Me.dbg_titulos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dbg_titulos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_titulos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.titulo, Me.parcela, Me.id_fornecedor, Me.descricao_fornecedor, Me.vlr_titulo, Me.id_h_c, Me.descricao_historico_conta, Me.id_c_c, Me.descricao_conta_contabil, Me.conta_corrente, Me.status, Me.id_ccusto, Me.descricao_ccusto, Me.id_empresa})
        Me.dbg_titulos.Location = New System.Drawing.Point(12, 192)
        Me.dbg_titulos.Name = "dbg_titulos"
        Me.dbg_titulos.Size = New System.Drawing.Size(1193, 273)
        Me.dbg_titulos.TabIndex = 9
        '
        'titulo
        '
        Me.titulo.HeaderText = "Titulo"
        Me.titulo.Name = "titulo"
        '
        'parcela
        '
        Me.parcela.HeaderText = "Parc."
        Me.parcela.Name = "parcela"
        '
        'id_fornecedor
        '
        Me.id_fornecedor.HeaderText = "Id.Forn."
        Me.id_fornecedor.Name = "id_fornecedor"
        '
        'descricao_fornecedor
        '
        Me.descricao_fornecedor.HeaderText = "Fornecedor"
        Me.descricao_fornecedor.Name = "descricao_fornecedor"
        '
        'vlr_titulo
        '
        Me.vlr_titulo.HeaderText = "Vlr.titulo"
        Me.vlr_titulo.Name = "vlr_titulo"
        '
        'id_h_c
        '
        Me.id_h_c.HeaderText = "Id.H.C."
        Me.id_h_c.Name = "id_h_c"
        Me.id_h_c.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'descricao_historico_conta
        '
        Me.descricao_historico_conta.HeaderText = "Descrição H.C."
        Me.descricao_historico_conta.Name = "descricao_historico_conta"
        '
        'id_c_c
        '
        Me.id_c_c.HeaderText = "Id.C.Contabil"
        Me.id_c_c.Name = "id_c_c"
        Me.id_c_c.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'descricao_conta_contabil
        '
        Me.descricao_conta_contabil.HeaderText = "Descrição C.Contabil"
        Me.descricao_conta_contabil.Name = "descricao_conta_contabil"
        '
        'conta_corrente
        '
        Me.conta_corrente.HeaderText = "Conta Corrente"
        Me.conta_corrente.Name = "conta_corrente"
        Me.conta_corrente.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.conta_corrente.Visible = False
        '
        'status
        '
        Me.status.HeaderText = "Status"
        Me.status.Name = "status"
        '
        'id_ccusto
        '
        Me.id_ccusto.HeaderText = "Centro custo"
        Me.id_ccusto.Name = "id_ccusto"
        Me.id_ccusto.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'descricao_ccusto
        '
        Me.descricao_ccusto.HeaderText = "Descricao C.Custo"
        Me.descricao_ccusto.Name = "descricao_ccusto"
        '
        'id_empresa
        '
        Me.id_empresa.HeaderText = "Empresa"
        Me.id_empresa.Name = "id_empresa"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(254, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Total de Cheques"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(524, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Ttl.Titulos"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(766, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Diferença"
        '
        'txt_total_cheques
        '
        Me.txt_total_cheques.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_total_cheques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_total_cheques.ForeColor = System.Drawing.Color.White
        Me.txt_total_cheques.Location = New System.Drawing.Point(367, 7)
        Me.txt_total_cheques.Name = "txt_total_cheques"
        Me.txt_total_cheques.Size = New System.Drawing.Size(116, 20)
        Me.txt_total_cheques.TabIndex = 14
        Me.txt_total_cheques.Text = "0,00"
        '
        'txt_soma_titulos
        '
        Me.txt_soma_titulos.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_soma_titulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_soma_titulos.ForeColor = System.Drawing.Color.White
        Me.txt_soma_titulos.Location = New System.Drawing.Point(594, 7)
        Me.txt_soma_titulos.Name = "txt_soma_titulos"
        Me.txt_soma_titulos.Size = New System.Drawing.Size(116, 20)
        Me.txt_soma_titulos.TabIndex = 15
        Me.txt_soma_titulos.Text = "0,00"
        '
        'txt_diferenca
        '
        Me.txt_diferenca.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txt_diferenca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_diferenca.ForeColor = System.Drawing.Color.White
        Me.txt_diferenca.Location = New System.Drawing.Point(834, 6)
        Me.txt_diferenca.Name = "txt_diferenca"
        Me.txt_diferenca.Size = New System.Drawing.Size(116, 20)
        Me.txt_diferenca.TabIndex = 16
        Me.txt_diferenca.Text = "0,00"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(30, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Período Inicial"
        '
        'dt_data_inicial
        '
        Me.dt_data_inicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_inicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_inicial.Location = New System.Drawing.Point(108, 166)
        Me.dt_data_inicial.Name = "dt_data_inicial"
        Me.dt_data_inicial.Size = New System.Drawing.Size(90, 20)
        Me.dt_data_inicial.TabIndex = 18
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(292, 169)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Período Final"
        '
        'dt_data_final
        '
        Me.dt_data_final.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dt_data_final.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dt_data_final.Location = New System.Drawing.Point(365, 166)
        Me.dt_data_final.Name = "dt_data_final"
        Me.dt_data_final.Size = New System.Drawing.Size(116, 20)
        Me.dt_data_final.TabIndex = 20
        '
        'OPT_DATA
        '
        Me.OPT_DATA.AutoSize = True
        Me.OPT_DATA.Location = New System.Drawing.Point(223, 15)
        Me.OPT_DATA.Name = "OPT_DATA"
        Me.OPT_DATA.Size = New System.Drawing.Size(48, 17)
        Me.OPT_DATA.TabIndex = 1
        Me.OPT_DATA.TabStop = True
        Me.OPT_DATA.Text = "Data"
        Me.OPT_DATA.UseVisualStyleBackColor = True
        '
        'OPT_LOTE
        '
        Me.OPT_LOTE.AutoSize = True
        Me.OPT_LOTE.Location = New System.Drawing.Point(134, 15)
        Me.OPT_LOTE.Name = "OPT_LOTE"
        Me.OPT_LOTE.Size = New System.Drawing.Size(46, 17)
        Me.OPT_LOTE.TabIndex = 0
        Me.OPT_LOTE.TabStop = True
        Me.OPT_LOTE.Text = "Lote"
        Me.OPT_LOTE.UseVisualStyleBackColor = True
        '
        'Historico_conta
        '
        Me.Historico_conta.DataSetName = "historico_conta"
        Me.Historico_conta.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.OPT_DATA)
        Me.Panel1.Controls.Add(Me.OPT_LOTE)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(14, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1191, 46)
        Me.Panel1.TabIndex = 49
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(60, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Baixar por:"
        '
        'bt_sair
        '
        Me.bt_sair.BackColor = System.Drawing.Color.SlateGray
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.ForeColor = System.Drawing.Color.White
        Me.bt_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_sair.Location = New System.Drawing.Point(728, 506)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(135, 45)
        Me.bt_sair.TabIndex = 29
        Me.bt_sair.Text = "Sair [Esc]"
        Me.bt_sair.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_sair.UseVisualStyleBackColor = False
        '
        'bt_pesquisar
        '
        Me.bt_pesquisar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_pesquisar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_pesquisar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_pesquisar.ForeColor = System.Drawing.Color.White
        Me.bt_pesquisar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_pesquisar.Location = New System.Drawing.Point(305, 506)
        Me.bt_pesquisar.Name = "bt_pesquisar"
        Me.bt_pesquisar.Size = New System.Drawing.Size(135, 45)
        Me.bt_pesquisar.TabIndex = 48
        Me.bt_pesquisar.Text = "Pesquisar [F4]"
        Me.bt_pesquisar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_pesquisar.UseVisualStyleBackColor = False
        '
        'bt_baixar
        '
        Me.bt_baixar.BackColor = System.Drawing.Color.SlateGray
        Me.bt_baixar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_baixar.ForeColor = System.Drawing.Color.White
        Me.bt_baixar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_baixar.Location = New System.Drawing.Point(587, 506)
        Me.bt_baixar.Name = "bt_baixar"
        Me.bt_baixar.Size = New System.Drawing.Size(135, 45)
        Me.bt_baixar.TabIndex = 28
        Me.bt_baixar.Text = "Baixar [F4]"
        Me.bt_baixar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_baixar.UseVisualStyleBackColor = False
        '
        'bt_calcular
        '
        Me.bt_calcular.BackColor = System.Drawing.Color.SlateGray
        Me.bt_calcular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_calcular.ForeColor = System.Drawing.Color.White
        Me.bt_calcular.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bt_calcular.Location = New System.Drawing.Point(446, 506)
        Me.bt_calcular.Name = "bt_calcular"
        Me.bt_calcular.Size = New System.Drawing.Size(135, 45)
        Me.bt_calcular.TabIndex = 27
        Me.bt_calcular.Text = "Calcular [F3]"
        Me.bt_calcular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bt_calcular.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel2.Controls.Add(Me.txt_diferenca)
        Me.Panel2.Controls.Add(Me.txt_soma_titulos)
        Me.Panel2.Controls.Add(Me.txt_total_cheques)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(13, 464)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1192, 32)
        Me.Panel2.TabIndex = 50
        '
        'frm_cad_acumulo_cp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1228, 730)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.bt_pesquisar)
        Me.Controls.Add(Me.bt_baixar)
        Me.Controls.Add(Me.bt_calcular)
        Me.Controls.Add(Me.dt_data_final)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.dt_data_inicial)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt_id_fornecedor)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt_id_parcela)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt_id_titulo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txt_leitura)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dbg_titulos)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frm_cad_acumulo_cp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Baixar vários títulos do contas a pagar"
        CType(Me.dbg_titulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Historico_conta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_leitura As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_id_titulo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txt_id_parcela As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_id_fornecedor As System.Windows.Forms.TextBox
    Friend WithEvents dbg_titulos As System.Windows.Forms.DataGridView
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_baixar As System.Windows.Forms.Button
    Friend WithEvents bt_calcular As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_total_cheques As System.Windows.Forms.TextBox
    Friend WithEvents txt_soma_titulos As System.Windows.Forms.TextBox
    Friend WithEvents txt_diferenca As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dt_data_inicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents dt_data_final As System.Windows.Forms.DateTimePicker
    Friend WithEvents OPT_DATA As System.Windows.Forms.RadioButton
    Friend WithEvents OPT_LOTE As System.Windows.Forms.RadioButton
    Friend WithEvents bt_pesquisar As System.Windows.Forms.Button
    Friend WithEvents Historico_conta As WindowsApplication1.historico_conta
    Friend WithEvents titulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents parcela As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_fornecedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_fornecedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vlr_titulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_h_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_historico_conta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_c_c As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_conta_contabil As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents conta_corrente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_ccusto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_ccusto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_empresa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
