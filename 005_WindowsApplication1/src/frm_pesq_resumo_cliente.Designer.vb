<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frm_pesq_resumo_cliente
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_id_cliente = New System.Windows.Forms.TextBox()
        Me.cmb_nome_cliente = New System.Windows.Forms.ComboBox()
        Me.bt_sair = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dbg_venda_a = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt_valor_total_compra = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dbg_Venda_b = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.dbg_assistencia = New System.Windows.Forms.DataGridView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dbg_montagem = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.IdVendaB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoProdutoVendaB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UmVendaB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.QuantidadeVendaB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorFinalVendaB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValorTotalVendaB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ComplementoVendaB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDVendaA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtVendaA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TotalGeralVendaA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtEntregaA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VendedorVendaA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormaPagamentoVendaA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DescricaoPagamentoVendaA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodigoOS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodigoVendaOS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataVendaOS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DefeitoOS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ObservacaoOS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SolicitadorPorOS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DtAgendamentoOS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusOS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Montador = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IDVendaMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataEmissaoMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmbienteMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StatusMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.IdEquipeMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ObservacaoMontagem = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dbg_venda_a, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dbg_Venda_b, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dbg_assistencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.dbg_montagem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(47, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cliente"
        '
        'txt_id_cliente
        '
        Me.txt_id_cliente.Location = New System.Drawing.Point(93, 13)
        Me.txt_id_cliente.Name = "txt_id_cliente"
        Me.txt_id_cliente.Size = New System.Drawing.Size(66, 20)
        Me.txt_id_cliente.TabIndex = 1
        '
        'cmb_nome_cliente
        '
        Me.cmb_nome_cliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_nome_cliente.FormattingEnabled = True
        Me.cmb_nome_cliente.Location = New System.Drawing.Point(166, 13)
        Me.cmb_nome_cliente.Name = "cmb_nome_cliente"
        Me.cmb_nome_cliente.Size = New System.Drawing.Size(1070, 21)
        Me.cmb_nome_cliente.TabIndex = 2
        '
        'bt_sair
        '
        Me.bt_sair.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sair.Location = New System.Drawing.Point(1227, 53)
        Me.bt_sair.Name = "bt_sair"
        Me.bt_sair.Size = New System.Drawing.Size(94, 23)
        Me.bt_sair.TabIndex = 4
        Me.bt_sair.Text = "Sair"
        Me.bt_sair.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(50, 42)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1271, 564)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dbg_venda_a)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.dbg_Venda_b)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1263, 538)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Assistências"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dbg_venda_a
        '
        Me.dbg_venda_a.BackgroundColor = System.Drawing.Color.White
        Me.dbg_venda_a.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_venda_a.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IDVendaA, Me.DtVendaA, Me.TotalGeralVendaA, Me.DtEntregaA, Me.VendedorVendaA, Me.FormaPagamentoVendaA, Me.DescricaoPagamentoVendaA})
        Me.dbg_venda_a.Location = New System.Drawing.Point(7, 7)
        Me.dbg_venda_a.Name = "dbg_venda_a"
        Me.dbg_venda_a.RowHeadersVisible = False
        Me.dbg_venda_a.Size = New System.Drawing.Size(485, 525)
        Me.dbg_venda_a.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txt_valor_total_compra)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Location = New System.Drawing.Point(7, 454)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(476, 55)
        Me.Panel1.TabIndex = 2
        '
        'txt_valor_total_compra
        '
        Me.txt_valor_total_compra.Location = New System.Drawing.Point(316, 12)
        Me.txt_valor_total_compra.Name = "txt_valor_total_compra"
        Me.txt_valor_total_compra.Size = New System.Drawing.Size(100, 20)
        Me.txt_valor_total_compra.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(203, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Valor total da compra"
        '
        'dbg_Venda_b
        '
        Me.dbg_Venda_b.BackgroundColor = System.Drawing.Color.White
        Me.dbg_Venda_b.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_Venda_b.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdVendaB, Me.DescricaoProdutoVendaB, Me.UmVendaB, Me.QuantidadeVendaB, Me.ValorFinalVendaB, Me.ValorTotalVendaB, Me.ComplementoVendaB})
        Me.dbg_Venda_b.Location = New System.Drawing.Point(498, 7)
        Me.dbg_Venda_b.Name = "dbg_Venda_b"
        Me.dbg_Venda_b.RowHeadersVisible = False
        Me.dbg_Venda_b.Size = New System.Drawing.Size(759, 525)
        Me.dbg_Venda_b.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.dbg_assistencia)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1263, 538)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Assistências"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'dbg_assistencia
        '
        Me.dbg_assistencia.BackgroundColor = System.Drawing.Color.White
        Me.dbg_assistencia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_assistencia.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CodigoOS, Me.CodigoVendaOS, Me.DataVendaOS, Me.DefeitoOS, Me.ObservacaoOS, Me.SolicitadorPorOS, Me.DtAgendamentoOS, Me.StatusOS, Me.Montador})
        Me.dbg_assistencia.Location = New System.Drawing.Point(17, 16)
        Me.dbg_assistencia.Name = "dbg_assistencia"
        Me.dbg_assistencia.RowHeadersVisible = False
        Me.dbg_assistencia.Size = New System.Drawing.Size(1240, 502)
        Me.dbg_assistencia.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dbg_montagem)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1263, 538)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Montagens"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dbg_montagem
        '
        Me.dbg_montagem.BackgroundColor = System.Drawing.Color.White
        Me.dbg_montagem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dbg_montagem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IdMontagem, Me.IDVendaMontagem, Me.DataEmissaoMontagem, Me.AmbienteMontagem, Me.StatusMontagem, Me.IdEquipeMontagem, Me.ObservacaoMontagem})
        Me.dbg_montagem.Location = New System.Drawing.Point(16, 16)
        Me.dbg_montagem.Name = "dbg_montagem"
        Me.dbg_montagem.RowHeadersVisible = False
        Me.dbg_montagem.Size = New System.Drawing.Size(1230, 504)
        Me.dbg_montagem.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.SlateGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(1242, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 24)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Sair"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'IdVendaB
        '
        Me.IdVendaB.HeaderText = "Código"
        Me.IdVendaB.Name = "IdVendaB"
        Me.IdVendaB.Width = 70
        '
        'DescricaoProdutoVendaB
        '
        Me.DescricaoProdutoVendaB.HeaderText = "Produto"
        Me.DescricaoProdutoVendaB.Name = "DescricaoProdutoVendaB"
        Me.DescricaoProdutoVendaB.Width = 170
        '
        'UmVendaB
        '
        Me.UmVendaB.HeaderText = "UM"
        Me.UmVendaB.Name = "UmVendaB"
        Me.UmVendaB.Width = 30
        '
        'QuantidadeVendaB
        '
        Me.QuantidadeVendaB.HeaderText = "Qtde."
        Me.QuantidadeVendaB.Name = "QuantidadeVendaB"
        Me.QuantidadeVendaB.Width = 30
        '
        'ValorFinalVendaB
        '
        Me.ValorFinalVendaB.HeaderText = "Vlr.Unit."
        Me.ValorFinalVendaB.Name = "ValorFinalVendaB"
        Me.ValorFinalVendaB.Visible = False
        Me.ValorFinalVendaB.Width = 55
        '
        'ValorTotalVendaB
        '
        Me.ValorTotalVendaB.HeaderText = "Vlr.Total"
        Me.ValorTotalVendaB.Name = "ValorTotalVendaB"
        Me.ValorTotalVendaB.Visible = False
        Me.ValorTotalVendaB.Width = 55
        '
        'ComplementoVendaB
        '
        Me.ComplementoVendaB.HeaderText = "Complemento"
        Me.ComplementoVendaB.Name = "ComplementoVendaB"
        Me.ComplementoVendaB.Width = 455
        '
        'IDVendaA
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDVendaA.DefaultCellStyle = DataGridViewCellStyle1
        Me.IDVendaA.HeaderText = "Código"
        Me.IDVendaA.Name = "IDVendaA"
        Me.IDVendaA.Width = 55
        '
        'DtVendaA
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtVendaA.DefaultCellStyle = DataGridViewCellStyle2
        Me.DtVendaA.HeaderText = "Data"
        Me.DtVendaA.Name = "DtVendaA"
        Me.DtVendaA.Width = 65
        '
        'TotalGeralVendaA
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TotalGeralVendaA.DefaultCellStyle = DataGridViewCellStyle3
        Me.TotalGeralVendaA.HeaderText = "Valor Venda"
        Me.TotalGeralVendaA.Name = "TotalGeralVendaA"
        Me.TotalGeralVendaA.Visible = False
        Me.TotalGeralVendaA.Width = 75
        '
        'DtEntregaA
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtEntregaA.DefaultCellStyle = DataGridViewCellStyle4
        Me.DtEntregaA.HeaderText = "Dt.Entrega"
        Me.DtEntregaA.Name = "DtEntregaA"
        Me.DtEntregaA.Width = 65
        '
        'VendedorVendaA
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VendedorVendaA.DefaultCellStyle = DataGridViewCellStyle5
        Me.VendedorVendaA.HeaderText = "Vendedor"
        Me.VendedorVendaA.Name = "VendedorVendaA"
        Me.VendedorVendaA.Width = 288
        '
        'FormaPagamentoVendaA
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormaPagamentoVendaA.DefaultCellStyle = DataGridViewCellStyle6
        Me.FormaPagamentoVendaA.HeaderText = "Forma Pgto."
        Me.FormaPagamentoVendaA.Name = "FormaPagamentoVendaA"
        Me.FormaPagamentoVendaA.Visible = False
        '
        'DescricaoPagamentoVendaA
        '
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DescricaoPagamentoVendaA.DefaultCellStyle = DataGridViewCellStyle7
        Me.DescricaoPagamentoVendaA.HeaderText = "Desc.Pgto."
        Me.DescricaoPagamentoVendaA.Name = "DescricaoPagamentoVendaA"
        Me.DescricaoPagamentoVendaA.Visible = False
        '
        'CodigoOS
        '
        Me.CodigoOS.HeaderText = "Código"
        Me.CodigoOS.Name = "CodigoOS"
        Me.CodigoOS.Width = 75
        '
        'CodigoVendaOS
        '
        Me.CodigoVendaOS.HeaderText = "Id.Venda"
        Me.CodigoVendaOS.Name = "CodigoVendaOS"
        Me.CodigoVendaOS.Width = 75
        '
        'DataVendaOS
        '
        Me.DataVendaOS.HeaderText = "Dt.Venda"
        Me.DataVendaOS.Name = "DataVendaOS"
        Me.DataVendaOS.Width = 85
        '
        'DefeitoOS
        '
        Me.DefeitoOS.HeaderText = "Defeito"
        Me.DefeitoOS.Name = "DefeitoOS"
        Me.DefeitoOS.Width = 250
        '
        'ObservacaoOS
        '
        Me.ObservacaoOS.HeaderText = "Observação"
        Me.ObservacaoOS.Name = "ObservacaoOS"
        Me.ObservacaoOS.Width = 275
        '
        'SolicitadorPorOS
        '
        Me.SolicitadorPorOS.HeaderText = "Solicitado por..."
        Me.SolicitadorPorOS.Name = "SolicitadorPorOS"
        '
        'DtAgendamentoOS
        '
        Me.DtAgendamentoOS.HeaderText = "Dt.Agenda"
        Me.DtAgendamentoOS.Name = "DtAgendamentoOS"
        Me.DtAgendamentoOS.Width = 85
        '
        'StatusOS
        '
        Me.StatusOS.HeaderText = "Status"
        Me.StatusOS.Name = "StatusOS"
        Me.StatusOS.Width = 75
        '
        'Montador
        '
        Me.Montador.HeaderText = "Montador"
        Me.Montador.Name = "Montador"
        Me.Montador.Width = 200
        '
        'IdMontagem
        '
        Me.IdMontagem.HeaderText = "Cód.Montagem"
        Me.IdMontagem.Name = "IdMontagem"
        Me.IdMontagem.Width = 75
        '
        'IDVendaMontagem
        '
        Me.IDVendaMontagem.HeaderText = "Id.Venda"
        Me.IDVendaMontagem.Name = "IDVendaMontagem"
        Me.IDVendaMontagem.Width = 75
        '
        'DataEmissaoMontagem
        '
        Me.DataEmissaoMontagem.HeaderText = "Data Emissão"
        Me.DataEmissaoMontagem.Name = "DataEmissaoMontagem"
        Me.DataEmissaoMontagem.Width = 85
        '
        'AmbienteMontagem
        '
        Me.AmbienteMontagem.HeaderText = "Ambiente"
        Me.AmbienteMontagem.Name = "AmbienteMontagem"
        Me.AmbienteMontagem.Width = 200
        '
        'StatusMontagem
        '
        Me.StatusMontagem.HeaderText = "StatusMontagem"
        Me.StatusMontagem.Name = "StatusMontagem"
        '
        'IdEquipeMontagem
        '
        Me.IdEquipeMontagem.HeaderText = "Montador"
        Me.IdEquipeMontagem.Name = "IdEquipeMontagem"
        '
        'ObservacaoMontagem
        '
        Me.ObservacaoMontagem.HeaderText = "Observacao"
        Me.ObservacaoMontagem.Name = "ObservacaoMontagem"
        Me.ObservacaoMontagem.Width = 580
        '
        'frm_pesq_resumo_cliente
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1369, 730)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.bt_sair)
        Me.Controls.Add(Me.cmb_nome_cliente)
        Me.Controls.Add(Me.txt_id_cliente)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frm_pesq_resumo_cliente"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Pesquisa resumo do cliente"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dbg_venda_a, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dbg_Venda_b, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.dbg_assistencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dbg_montagem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents txt_id_cliente As TextBox
    Friend WithEvents cmb_nome_cliente As ComboBox
    Friend WithEvents bt_sair As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents dbg_Venda_b As DataGridView
    Friend WithEvents dbg_venda_a As DataGridView
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents dbg_assistencia As DataGridView
    Friend WithEvents dbg_montagem As DataGridView
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txt_valor_total_compra As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents IDVendaA As DataGridViewTextBoxColumn
    Friend WithEvents DtVendaA As DataGridViewTextBoxColumn
    Friend WithEvents TotalGeralVendaA As DataGridViewTextBoxColumn
    Friend WithEvents DtEntregaA As DataGridViewTextBoxColumn
    Friend WithEvents VendedorVendaA As DataGridViewTextBoxColumn
    Friend WithEvents FormaPagamentoVendaA As DataGridViewTextBoxColumn
    Friend WithEvents DescricaoPagamentoVendaA As DataGridViewTextBoxColumn
    Friend WithEvents IdVendaB As DataGridViewTextBoxColumn
    Friend WithEvents DescricaoProdutoVendaB As DataGridViewTextBoxColumn
    Friend WithEvents UmVendaB As DataGridViewTextBoxColumn
    Friend WithEvents QuantidadeVendaB As DataGridViewTextBoxColumn
    Friend WithEvents ValorFinalVendaB As DataGridViewTextBoxColumn
    Friend WithEvents ValorTotalVendaB As DataGridViewTextBoxColumn
    Friend WithEvents ComplementoVendaB As DataGridViewTextBoxColumn
    Friend WithEvents CodigoOS As DataGridViewTextBoxColumn
    Friend WithEvents CodigoVendaOS As DataGridViewTextBoxColumn
    Friend WithEvents DataVendaOS As DataGridViewTextBoxColumn
    Friend WithEvents DefeitoOS As DataGridViewTextBoxColumn
    Friend WithEvents ObservacaoOS As DataGridViewTextBoxColumn
    Friend WithEvents SolicitadorPorOS As DataGridViewTextBoxColumn
    Friend WithEvents DtAgendamentoOS As DataGridViewTextBoxColumn
    Friend WithEvents StatusOS As DataGridViewTextBoxColumn
    Friend WithEvents Montador As DataGridViewTextBoxColumn
    Friend WithEvents IdMontagem As DataGridViewTextBoxColumn
    Friend WithEvents IDVendaMontagem As DataGridViewTextBoxColumn
    Friend WithEvents DataEmissaoMontagem As DataGridViewTextBoxColumn
    Friend WithEvents AmbienteMontagem As DataGridViewTextBoxColumn
    Friend WithEvents StatusMontagem As DataGridViewTextBoxColumn
    Friend WithEvents IdEquipeMontagem As DataGridViewTextBoxColumn
    Friend WithEvents ObservacaoMontagem As DataGridViewTextBoxColumn
End Class
