Partial Class frm_menu
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_menu))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ParametrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmpresaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CentroDeCustoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinanceiraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormaDePagamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CondiçãoDePagamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObservaçõesNFeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CFOPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransportadoraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CarrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArquitetoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroDeCondominioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControleDeEstoqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnidadeDeMedidaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FamíliaDeProdutosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProdutosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RMAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroDeOrdemDeCompraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançamentoAvulsoDeEstoqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReimprimirOrdemDeCompraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaDePreçosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaDeEstoqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaDePreçosComValor000zeroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaEstoqueMinimomáximoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaDeOrdemDeCompraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaDeProdutosCompradosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaDeEtiquetaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FichaKardexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContasÀReceberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroManutençãoDeClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoDeContasÀReceberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaixaDeVáriosTítulosContasAReceberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroLiberacaoFinanceira = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroPermuta = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroCréditoClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlterarStatusDoClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CobrançasEfetuadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaTitulosDoClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ValoresÀReceberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeTítulosPorClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeTítulosVencerEVencidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeLimiteDeCréditoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeAniversariantesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeCobrançasEfetuadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroManutençãoDeFornecedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutençãoDeContasÀPagarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançarVáriosTítulosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BaixaDeVáriosTítulosContasAPagarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaFornecedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaTitulosDoFornecedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeFornecedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeTítulosPorFornecedorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControleBancárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BancoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContaCorrenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HistóricoDeContaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContaContábilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançamentoEmContaCorrenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançamentoDeChequesCompensadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroDeChequeSemFundoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDosSaldosContaCorrenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeChequeACompensarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeReceitasEDespesasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeFluxoDeCaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AtendimentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VenderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurarVendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PósVendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcluirVendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustoAdicionalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaDeCasamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaVendaDoDiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeEntregasAgendadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeValesExcluídosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeVendasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeOrçamentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeVendasDeUmClienteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeMaioresClientesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeComissãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeComissãoExternaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeOrdemDeServiçoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeProdutosVendidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeAtendimentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeCustoAdicionalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeMediçãoApresentaçãoAgendadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDePósVendaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeInvestEmPropagandaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeApuraçãoDeResultadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeMaioresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotaFiscalDeEntradaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeNFeEntradaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotaFiscalDeSaídaEletrônicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DepartamentoPessoalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FuncionáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroDePermissãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ObservaçãoUsuárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CadastroDeValeDeFuncionárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaRelatórioValeFuncionárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PesquisaProduçãoFuncionárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançamentoDeFaltasDosFuncionárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LançamentoDeHorasExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MontagemDePagametoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpediçãoMontagemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EquipeDeMontagemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataDePedidoÀFábricaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.acompanhamentodevenda = New System.Windows.Forms.ToolStripMenuItem()
        Me.PercaDeProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListaDeProdutosPerdidosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReciboDeEntregaDeMercadoriaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ControleDeMontagemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDePedidoÀFábricaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelaçãoDeOrdemDeMontagemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MensageiroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LimparTabelasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupRestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.CMB_RAZAO_EMPRESA = New System.Windows.Forms.ToolStripComboBox()
        Me.TXT_ID_EMPRESA = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel()
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ParametrosToolStripMenuItem, Me.ControleDeEstoqueToolStripMenuItem, Me.ContasÀReceberToolStripMenuItem, Me.RToolStripMenuItem, Me.ControleBancárioToolStripMenuItem, Me.VendasToolStripMenuItem, Me.RelaçãoDeMaioresToolStripMenuItem, Me.DepartamentoPessoalToolStripMenuItem, Me.ExpediçãoMontagemToolStripMenuItem, Me.SobreToolStripMenuItem})
        Me.MenuStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(1370, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'ParametrosToolStripMenuItem
        '
        Me.ParametrosToolStripMenuItem.BackgroundImage = My.Resources.Resources.acompanhar
        Me.ParametrosToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ParametrosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmpresaToolStripMenuItem1, Me.CentroDeCustoToolStripMenuItem, Me.FinanceiraToolStripMenuItem, Me.FormaDePagamentoToolStripMenuItem, Me.CondiçãoDePagamentoToolStripMenuItem, Me.ObservaçõesNFeToolStripMenuItem, Me.CFOPToolStripMenuItem, Me.TransportadoraToolStripMenuItem, Me.CarrosToolStripMenuItem, Me.ArquitetoToolStripMenuItem, Me.CadastroDeCondominioToolStripMenuItem})
        Me.ParametrosToolStripMenuItem.Image = My.Resources.Resources.configuracao
        Me.ParametrosToolStripMenuItem.Name = "ParametrosToolStripMenuItem"
        Me.ParametrosToolStripMenuItem.Size = New System.Drawing.Size(95, 20)
        Me.ParametrosToolStripMenuItem.Text = "Parâmetros"
        Me.ParametrosToolStripMenuItem.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'EmpresaToolStripMenuItem1
        '
        Me.EmpresaToolStripMenuItem1.Name = "EmpresaToolStripMenuItem1"
        Me.EmpresaToolStripMenuItem1.Size = New System.Drawing.Size(207, 22)
        Me.EmpresaToolStripMenuItem1.Text = "Empresa"
        '
        'CentroDeCustoToolStripMenuItem
        '
        Me.CentroDeCustoToolStripMenuItem.Name = "CentroDeCustoToolStripMenuItem"
        Me.CentroDeCustoToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.CentroDeCustoToolStripMenuItem.Text = "Centro de Custo"
        '
        'FinanceiraToolStripMenuItem
        '
        Me.FinanceiraToolStripMenuItem.Name = "FinanceiraToolStripMenuItem"
        Me.FinanceiraToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.FinanceiraToolStripMenuItem.Text = "Financeira"
        '
        'FormaDePagamentoToolStripMenuItem
        '
        Me.FormaDePagamentoToolStripMenuItem.Name = "FormaDePagamentoToolStripMenuItem"
        Me.FormaDePagamentoToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.FormaDePagamentoToolStripMenuItem.Text = "Forma de Pagamento"
        '
        'CondiçãoDePagamentoToolStripMenuItem
        '
        Me.CondiçãoDePagamentoToolStripMenuItem.Name = "CondiçãoDePagamentoToolStripMenuItem"
        Me.CondiçãoDePagamentoToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.CondiçãoDePagamentoToolStripMenuItem.Text = "Condição de Pagamento"
        Me.CondiçãoDePagamentoToolStripMenuItem.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'ObservaçõesNFeToolStripMenuItem
        '
        Me.ObservaçõesNFeToolStripMenuItem.Name = "ObservaçõesNFeToolStripMenuItem"
        Me.ObservaçõesNFeToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ObservaçõesNFeToolStripMenuItem.Text = "Observações NFe"
        '
        'CFOPToolStripMenuItem
        '
        Me.CFOPToolStripMenuItem.Name = "CFOPToolStripMenuItem"
        Me.CFOPToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.CFOPToolStripMenuItem.Text = "C.F.O.P."
        '
        'TransportadoraToolStripMenuItem
        '
        Me.TransportadoraToolStripMenuItem.Name = "TransportadoraToolStripMenuItem"
        Me.TransportadoraToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.TransportadoraToolStripMenuItem.Text = "Transportadora"
        '
        'CarrosToolStripMenuItem
        '
        Me.CarrosToolStripMenuItem.Name = "CarrosToolStripMenuItem"
        Me.CarrosToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.CarrosToolStripMenuItem.Text = "Carros"
        Me.CarrosToolStripMenuItem.Visible = False
        '
        'ArquitetoToolStripMenuItem
        '
        Me.ArquitetoToolStripMenuItem.Name = "ArquitetoToolStripMenuItem"
        Me.ArquitetoToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.ArquitetoToolStripMenuItem.Text = "Arquiteto / Indicadores"
        '
        'CadastroDeCondominioToolStripMenuItem
        '
        Me.CadastroDeCondominioToolStripMenuItem.Name = "CadastroDeCondominioToolStripMenuItem"
        Me.CadastroDeCondominioToolStripMenuItem.Size = New System.Drawing.Size(207, 22)
        Me.CadastroDeCondominioToolStripMenuItem.Text = "Cadastro de Condomínio"
        '
        'ControleDeEstoqueToolStripMenuItem
        '
        Me.ControleDeEstoqueToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnidadeDeMedidaToolStripMenuItem, Me.FamíliaDeProdutosToolStripMenuItem, Me.ProdutosToolStripMenuItem, Me.RMAToolStripMenuItem, Me.CadastroDeOrdemDeCompraToolStripMenuItem, Me.LançamentoAvulsoDeEstoqueToolStripMenuItem, Me.ReimprimirOrdemDeCompraToolStripMenuItem, Me.ListaDePreçosToolStripMenuItem, Me.ListaDeEstoqueToolStripMenuItem, Me.ListaDePreçosComValor000zeroToolStripMenuItem, Me.ListaEstoqueMinimomáximoToolStripMenuItem, Me.ListaDeOrdemDeCompraToolStripMenuItem, Me.ListaDeProdutosCompradosToolStripMenuItem, Me.ListaDeEtiquetaToolStripMenuItem, Me.FichaKardexToolStripMenuItem})
        Me.ControleDeEstoqueToolStripMenuItem.Image = My.Resources.Resources.estoque
        Me.ControleDeEstoqueToolStripMenuItem.Name = "ControleDeEstoqueToolStripMenuItem"
        Me.ControleDeEstoqueToolStripMenuItem.Size = New System.Drawing.Size(142, 20)
        Me.ControleDeEstoqueToolStripMenuItem.Text = "Controle de Estoque"
        '
        'UnidadeDeMedidaToolStripMenuItem
        '
        Me.UnidadeDeMedidaToolStripMenuItem.Name = "UnidadeDeMedidaToolStripMenuItem"
        Me.UnidadeDeMedidaToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.UnidadeDeMedidaToolStripMenuItem.Text = "Unidade de medida"
        '
        'FamíliaDeProdutosToolStripMenuItem
        '
        Me.FamíliaDeProdutosToolStripMenuItem.Name = "FamíliaDeProdutosToolStripMenuItem"
        Me.FamíliaDeProdutosToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.FamíliaDeProdutosToolStripMenuItem.Text = "Família de Produtos"
        '
        'ProdutosToolStripMenuItem
        '
        Me.ProdutosToolStripMenuItem.Name = "ProdutosToolStripMenuItem"
        Me.ProdutosToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ProdutosToolStripMenuItem.Text = "Produtos"
        '
        'RMAToolStripMenuItem
        '
        Me.RMAToolStripMenuItem.Name = "RMAToolStripMenuItem"
        Me.RMAToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.RMAToolStripMenuItem.Text = "RMA"
        Me.RMAToolStripMenuItem.Visible = False
        '
        'CadastroDeOrdemDeCompraToolStripMenuItem
        '
        Me.CadastroDeOrdemDeCompraToolStripMenuItem.Name = "CadastroDeOrdemDeCompraToolStripMenuItem"
        Me.CadastroDeOrdemDeCompraToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.CadastroDeOrdemDeCompraToolStripMenuItem.Text = "Cadastro de Ordem de Compra"
        '
        'LançamentoAvulsoDeEstoqueToolStripMenuItem
        '
        Me.LançamentoAvulsoDeEstoqueToolStripMenuItem.Name = "LançamentoAvulsoDeEstoqueToolStripMenuItem"
        Me.LançamentoAvulsoDeEstoqueToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.LançamentoAvulsoDeEstoqueToolStripMenuItem.Text = "Lançamento Avulso de Estoque"
        '
        'ReimprimirOrdemDeCompraToolStripMenuItem
        '
        Me.ReimprimirOrdemDeCompraToolStripMenuItem.Name = "ReimprimirOrdemDeCompraToolStripMenuItem"
        Me.ReimprimirOrdemDeCompraToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ReimprimirOrdemDeCompraToolStripMenuItem.Text = "Reimprimir Ordem de Compra"
        '
        'ListaDePreçosToolStripMenuItem
        '
        Me.ListaDePreçosToolStripMenuItem.Name = "ListaDePreçosToolStripMenuItem"
        Me.ListaDePreçosToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ListaDePreçosToolStripMenuItem.Text = "Lista de Preços"
        '
        'ListaDeEstoqueToolStripMenuItem
        '
        Me.ListaDeEstoqueToolStripMenuItem.Name = "ListaDeEstoqueToolStripMenuItem"
        Me.ListaDeEstoqueToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ListaDeEstoqueToolStripMenuItem.Text = "Lista de Estoque"
        '
        'ListaDePreçosComValor000zeroToolStripMenuItem
        '
        Me.ListaDePreçosComValor000zeroToolStripMenuItem.Name = "ListaDePreçosComValor000zeroToolStripMenuItem"
        Me.ListaDePreçosComValor000zeroToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ListaDePreçosComValor000zeroToolStripMenuItem.Text = "Lista de Preços com Valor 0,00 (zero)"
        Me.ListaDePreçosComValor000zeroToolStripMenuItem.Visible = False
        '
        'ListaEstoqueMinimomáximoToolStripMenuItem
        '
        Me.ListaEstoqueMinimomáximoToolStripMenuItem.Name = "ListaEstoqueMinimomáximoToolStripMenuItem"
        Me.ListaEstoqueMinimomáximoToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ListaEstoqueMinimomáximoToolStripMenuItem.Text = "Lista Estoque Minimo/Máximo"
        '
        'ListaDeOrdemDeCompraToolStripMenuItem
        '
        Me.ListaDeOrdemDeCompraToolStripMenuItem.Name = "ListaDeOrdemDeCompraToolStripMenuItem"
        Me.ListaDeOrdemDeCompraToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ListaDeOrdemDeCompraToolStripMenuItem.Text = "Lista de Ordem de Compra"
        '
        'ListaDeProdutosCompradosToolStripMenuItem
        '
        Me.ListaDeProdutosCompradosToolStripMenuItem.Name = "ListaDeProdutosCompradosToolStripMenuItem"
        Me.ListaDeProdutosCompradosToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ListaDeProdutosCompradosToolStripMenuItem.Text = "Lista de Produtos Comprados"
        '
        'ListaDeEtiquetaToolStripMenuItem
        '
        Me.ListaDeEtiquetaToolStripMenuItem.Name = "ListaDeEtiquetaToolStripMenuItem"
        Me.ListaDeEtiquetaToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.ListaDeEtiquetaToolStripMenuItem.Text = "Lista de Etiqueta"
        '
        'FichaKardexToolStripMenuItem
        '
        Me.FichaKardexToolStripMenuItem.Name = "FichaKardexToolStripMenuItem"
        Me.FichaKardexToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.FichaKardexToolStripMenuItem.Text = "Ficha Kardex"
        '
        'ContasÀReceberToolStripMenuItem
        '
        Me.ContasÀReceberToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastroManutençãoDeClienteToolStripMenuItem, Me.ManutençãoDeContasÀReceberToolStripMenuItem, Me.BaixaDeVáriosTítulosContasAReceberToolStripMenuItem, Me.CadastroLiberacaoFinanceira, Me.CadastroPermuta, Me.CadastroCréditoClienteToolStripMenuItem, Me.AlterarStatusDoClienteToolStripMenuItem, Me.CobrançasEfetuadasToolStripMenuItem, Me.PesquisaClienteToolStripMenuItem, Me.PesquisaTitulosDoClienteToolStripMenuItem, Me.ValoresÀReceberToolStripMenuItem, Me.RelaçãoDeClientesToolStripMenuItem, Me.RelaçãoDeTítulosPorClienteToolStripMenuItem, Me.RelaçãoDeTítulosVencerEVencidosToolStripMenuItem, Me.RelaçãoDeLimiteDeCréditoToolStripMenuItem, Me.RelaçãoDeAniversariantesToolStripMenuItem, Me.RelaçãoDeCobrançasEfetuadasToolStripMenuItem})
        Me.ContasÀReceberToolStripMenuItem.Image = My.Resources.Resources.contas_receber
        Me.ContasÀReceberToolStripMenuItem.Name = "ContasÀReceberToolStripMenuItem"
        Me.ContasÀReceberToolStripMenuItem.Size = New System.Drawing.Size(126, 20)
        Me.ContasÀReceberToolStripMenuItem.Text = "Contas à Receber"
        '
        'CadastroManutençãoDeClienteToolStripMenuItem
        '
        Me.CadastroManutençãoDeClienteToolStripMenuItem.Name = "CadastroManutençãoDeClienteToolStripMenuItem"
        Me.CadastroManutençãoDeClienteToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.CadastroManutençãoDeClienteToolStripMenuItem.Text = "Cadastro/Manutenção de cliente"
        '
        'ManutençãoDeContasÀReceberToolStripMenuItem
        '
        Me.ManutençãoDeContasÀReceberToolStripMenuItem.Name = "ManutençãoDeContasÀReceberToolStripMenuItem"
        Me.ManutençãoDeContasÀReceberToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ManutençãoDeContasÀReceberToolStripMenuItem.Text = "Manutenção de Contas à Receber"
        '
        'BaixaDeVáriosTítulosContasAReceberToolStripMenuItem
        '
        Me.BaixaDeVáriosTítulosContasAReceberToolStripMenuItem.Name = "BaixaDeVáriosTítulosContasAReceberToolStripMenuItem"
        Me.BaixaDeVáriosTítulosContasAReceberToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.BaixaDeVáriosTítulosContasAReceberToolStripMenuItem.Text = "Baixa de Vários Títulos Contas a Receber"
        '
        'CadastroLiberacaoFinanceira
        '
        Me.CadastroLiberacaoFinanceira.Name = "CadastroLiberacaoFinanceira"
        Me.CadastroLiberacaoFinanceira.Size = New System.Drawing.Size(287, 22)
        Me.CadastroLiberacaoFinanceira.Text = "Liberação financeira"
        '
        'CadastroPermuta
        '
        Me.CadastroPermuta.Name = "CadastroPermuta"
        Me.CadastroPermuta.Size = New System.Drawing.Size(287, 22)
        Me.CadastroPermuta.Text = "Cadastro de Permuta"
        '
        'CadastroCréditoClienteToolStripMenuItem
        '
        Me.CadastroCréditoClienteToolStripMenuItem.Name = "CadastroCréditoClienteToolStripMenuItem"
        Me.CadastroCréditoClienteToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.CadastroCréditoClienteToolStripMenuItem.Text = "Cadastro Crédito Cliente"
        '
        'AlterarStatusDoClienteToolStripMenuItem
        '
        Me.AlterarStatusDoClienteToolStripMenuItem.Name = "AlterarStatusDoClienteToolStripMenuItem"
        Me.AlterarStatusDoClienteToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.AlterarStatusDoClienteToolStripMenuItem.Text = "Alterar Status do Cliente"
        '
        'CobrançasEfetuadasToolStripMenuItem
        '
        Me.CobrançasEfetuadasToolStripMenuItem.Name = "CobrançasEfetuadasToolStripMenuItem"
        Me.CobrançasEfetuadasToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.CobrançasEfetuadasToolStripMenuItem.Text = "Cobranças Efetuadas"
        '
        'PesquisaClienteToolStripMenuItem
        '
        Me.PesquisaClienteToolStripMenuItem.Name = "PesquisaClienteToolStripMenuItem"
        Me.PesquisaClienteToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.PesquisaClienteToolStripMenuItem.Text = "Pesquisa Cliente"
        '
        'PesquisaTitulosDoClienteToolStripMenuItem
        '
        Me.PesquisaTitulosDoClienteToolStripMenuItem.Name = "PesquisaTitulosDoClienteToolStripMenuItem"
        Me.PesquisaTitulosDoClienteToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.PesquisaTitulosDoClienteToolStripMenuItem.Text = "Pesquisa Titulos do Cliente"
        '
        'ValoresÀReceberToolStripMenuItem
        '
        Me.ValoresÀReceberToolStripMenuItem.Name = "ValoresÀReceberToolStripMenuItem"
        Me.ValoresÀReceberToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ValoresÀReceberToolStripMenuItem.Text = "Valores à Receber"
        '
        'RelaçãoDeClientesToolStripMenuItem
        '
        Me.RelaçãoDeClientesToolStripMenuItem.Name = "RelaçãoDeClientesToolStripMenuItem"
        Me.RelaçãoDeClientesToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RelaçãoDeClientesToolStripMenuItem.Text = "Relação de Clientes"
        '
        'RelaçãoDeTítulosPorClienteToolStripMenuItem
        '
        Me.RelaçãoDeTítulosPorClienteToolStripMenuItem.Name = "RelaçãoDeTítulosPorClienteToolStripMenuItem"
        Me.RelaçãoDeTítulosPorClienteToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RelaçãoDeTítulosPorClienteToolStripMenuItem.Text = "Relação de Títulos por Cliente"
        '
        'RelaçãoDeTítulosVencerEVencidosToolStripMenuItem
        '
        Me.RelaçãoDeTítulosVencerEVencidosToolStripMenuItem.Name = "RelaçãoDeTítulosVencerEVencidosToolStripMenuItem"
        Me.RelaçãoDeTítulosVencerEVencidosToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RelaçãoDeTítulosVencerEVencidosToolStripMenuItem.Text = "Relação de Títulos Vencer e Vencidos CR"
        '
        'RelaçãoDeLimiteDeCréditoToolStripMenuItem
        '
        Me.RelaçãoDeLimiteDeCréditoToolStripMenuItem.Name = "RelaçãoDeLimiteDeCréditoToolStripMenuItem"
        Me.RelaçãoDeLimiteDeCréditoToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RelaçãoDeLimiteDeCréditoToolStripMenuItem.Text = "Relação de Limite de Crédito"
        '
        'RelaçãoDeAniversariantesToolStripMenuItem
        '
        Me.RelaçãoDeAniversariantesToolStripMenuItem.Name = "RelaçãoDeAniversariantesToolStripMenuItem"
        Me.RelaçãoDeAniversariantesToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RelaçãoDeAniversariantesToolStripMenuItem.Text = "Relação de Aniversariantes"
        '
        'RelaçãoDeCobrançasEfetuadasToolStripMenuItem
        '
        Me.RelaçãoDeCobrançasEfetuadasToolStripMenuItem.Name = "RelaçãoDeCobrançasEfetuadasToolStripMenuItem"
        Me.RelaçãoDeCobrançasEfetuadasToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RelaçãoDeCobrançasEfetuadasToolStripMenuItem.Text = "Relação de Cobranças Efetuadas"
        '
        'RToolStripMenuItem
        '
        Me.RToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastroManutençãoDeFornecedorToolStripMenuItem, Me.ManutençãoDeContasÀPagarToolStripMenuItem, Me.LançarVáriosTítulosToolStripMenuItem, Me.BaixaDeVáriosTítulosContasAPagarToolStripMenuItem, Me.PesquisaFornecedorToolStripMenuItem, Me.PesquisaTitulosDoFornecedorToolStripMenuItem, Me.RelaçãoDeFornecedorToolStripMenuItem, Me.RelaçãoDeTítulosPorFornecedorToolStripMenuItem, Me.RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem})
        Me.RToolStripMenuItem.Image = My.Resources.Resources.contas_pagar
        Me.RToolStripMenuItem.Name = "RToolStripMenuItem"
        Me.RToolStripMenuItem.Size = New System.Drawing.Size(114, 20)
        Me.RToolStripMenuItem.Text = "Contas à Pagar"
        '
        'CadastroManutençãoDeFornecedorToolStripMenuItem
        '
        Me.CadastroManutençãoDeFornecedorToolStripMenuItem.Name = "CadastroManutençãoDeFornecedorToolStripMenuItem"
        Me.CadastroManutençãoDeFornecedorToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.CadastroManutençãoDeFornecedorToolStripMenuItem.Text = "Cadastro/Manutenção de Fornecedor"
        '
        'ManutençãoDeContasÀPagarToolStripMenuItem
        '
        Me.ManutençãoDeContasÀPagarToolStripMenuItem.Name = "ManutençãoDeContasÀPagarToolStripMenuItem"
        Me.ManutençãoDeContasÀPagarToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.ManutençãoDeContasÀPagarToolStripMenuItem.Text = "Manutenção de Contas à Pagar"
        '
        'LançarVáriosTítulosToolStripMenuItem
        '
        Me.LançarVáriosTítulosToolStripMenuItem.Name = "LançarVáriosTítulosToolStripMenuItem"
        Me.LançarVáriosTítulosToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.LançarVáriosTítulosToolStripMenuItem.Text = "Lançar Vários Títulos"
        '
        'BaixaDeVáriosTítulosContasAPagarToolStripMenuItem
        '
        Me.BaixaDeVáriosTítulosContasAPagarToolStripMenuItem.Name = "BaixaDeVáriosTítulosContasAPagarToolStripMenuItem"
        Me.BaixaDeVáriosTítulosContasAPagarToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.BaixaDeVáriosTítulosContasAPagarToolStripMenuItem.Text = "Baixa de Vários Títulos Contas a Pagar"
        '
        'PesquisaFornecedorToolStripMenuItem
        '
        Me.PesquisaFornecedorToolStripMenuItem.Name = "PesquisaFornecedorToolStripMenuItem"
        Me.PesquisaFornecedorToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.PesquisaFornecedorToolStripMenuItem.Text = "Pesquisa Fornecedor"
        '
        'PesquisaTitulosDoFornecedorToolStripMenuItem
        '
        Me.PesquisaTitulosDoFornecedorToolStripMenuItem.Name = "PesquisaTitulosDoFornecedorToolStripMenuItem"
        Me.PesquisaTitulosDoFornecedorToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.PesquisaTitulosDoFornecedorToolStripMenuItem.Text = "Pesquisa Titulos do Fornecedor"
        '
        'RelaçãoDeFornecedorToolStripMenuItem
        '
        Me.RelaçãoDeFornecedorToolStripMenuItem.Name = "RelaçãoDeFornecedorToolStripMenuItem"
        Me.RelaçãoDeFornecedorToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RelaçãoDeFornecedorToolStripMenuItem.Text = "Relação de Fornecedor"
        '
        'RelaçãoDeTítulosPorFornecedorToolStripMenuItem
        '
        Me.RelaçãoDeTítulosPorFornecedorToolStripMenuItem.Name = "RelaçãoDeTítulosPorFornecedorToolStripMenuItem"
        Me.RelaçãoDeTítulosPorFornecedorToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RelaçãoDeTítulosPorFornecedorToolStripMenuItem.Text = "Relação de Títulos por Fornecedor"
        '
        'RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem
        '
        Me.RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem.Name = "RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem"
        Me.RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem.Size = New System.Drawing.Size(287, 22)
        Me.RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem.Text = "Relação de Titulos Vencer e Vencidos CP"
        '
        'ControleBancárioToolStripMenuItem
        '
        Me.ControleBancárioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BancoToolStripMenuItem, Me.ContaCorrenteToolStripMenuItem, Me.HistóricoDeContaToolStripMenuItem, Me.ContaContábilToolStripMenuItem, Me.LançamentoEmContaCorrenteToolStripMenuItem, Me.LançamentoDeChequesCompensadosToolStripMenuItem, Me.CadastroDeChequeSemFundoToolStripMenuItem, Me.RelaçãoDosSaldosContaCorrenteToolStripMenuItem, Me.RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem, Me.RelaçãoDeChequeACompensarToolStripMenuItem, Me.RelaçãoDeReceitasEDespesasToolStripMenuItem, Me.RelaçãoDeFluxoDeCaixaToolStripMenuItem})
        Me.ControleBancárioToolStripMenuItem.Image = My.Resources.Resources.conta_corrente
        Me.ControleBancárioToolStripMenuItem.Name = "ControleBancárioToolStripMenuItem"
        Me.ControleBancárioToolStripMenuItem.Size = New System.Drawing.Size(130, 20)
        Me.ControleBancárioToolStripMenuItem.Text = "Controle Bancário"
        '
        'BancoToolStripMenuItem
        '
        Me.BancoToolStripMenuItem.Name = "BancoToolStripMenuItem"
        Me.BancoToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.BancoToolStripMenuItem.Text = "Banco"
        '
        'ContaCorrenteToolStripMenuItem
        '
        Me.ContaCorrenteToolStripMenuItem.Name = "ContaCorrenteToolStripMenuItem"
        Me.ContaCorrenteToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.ContaCorrenteToolStripMenuItem.Text = "Conta Corrente"
        '
        'HistóricoDeContaToolStripMenuItem
        '
        Me.HistóricoDeContaToolStripMenuItem.Name = "HistóricoDeContaToolStripMenuItem"
        Me.HistóricoDeContaToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.HistóricoDeContaToolStripMenuItem.Text = "Conta de Resultado"
        '
        'ContaContábilToolStripMenuItem
        '
        Me.ContaContábilToolStripMenuItem.Name = "ContaContábilToolStripMenuItem"
        Me.ContaContábilToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.ContaContábilToolStripMenuItem.Text = "Conta Contábil"
        '
        'LançamentoEmContaCorrenteToolStripMenuItem
        '
        Me.LançamentoEmContaCorrenteToolStripMenuItem.Name = "LançamentoEmContaCorrenteToolStripMenuItem"
        Me.LançamentoEmContaCorrenteToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.LançamentoEmContaCorrenteToolStripMenuItem.Text = "Lançamento em Conta Corrente"
        '
        'LançamentoDeChequesCompensadosToolStripMenuItem
        '
        Me.LançamentoDeChequesCompensadosToolStripMenuItem.Name = "LançamentoDeChequesCompensadosToolStripMenuItem"
        Me.LançamentoDeChequesCompensadosToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.LançamentoDeChequesCompensadosToolStripMenuItem.Text = "Lançamento de Cheque(s) Compensado(s)"
        '
        'CadastroDeChequeSemFundoToolStripMenuItem
        '
        Me.CadastroDeChequeSemFundoToolStripMenuItem.Name = "CadastroDeChequeSemFundoToolStripMenuItem"
        Me.CadastroDeChequeSemFundoToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.CadastroDeChequeSemFundoToolStripMenuItem.Text = "Cadastro de Cheque sem Fundo"
        '
        'RelaçãoDosSaldosContaCorrenteToolStripMenuItem
        '
        Me.RelaçãoDosSaldosContaCorrenteToolStripMenuItem.Name = "RelaçãoDosSaldosContaCorrenteToolStripMenuItem"
        Me.RelaçãoDosSaldosContaCorrenteToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.RelaçãoDosSaldosContaCorrenteToolStripMenuItem.Text = "Relação do(s) Saldo(s) Conta Corrente"
        '
        'RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem
        '
        Me.RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem.Name = "RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem"
        Me.RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem.Text = "Relação de Extrato de Conta Corrente"
        '
        'RelaçãoDeChequeACompensarToolStripMenuItem
        '
        Me.RelaçãoDeChequeACompensarToolStripMenuItem.Name = "RelaçãoDeChequeACompensarToolStripMenuItem"
        Me.RelaçãoDeChequeACompensarToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.RelaçãoDeChequeACompensarToolStripMenuItem.Text = "Relação de Cheque a Compensar"
        '
        'RelaçãoDeReceitasEDespesasToolStripMenuItem
        '
        Me.RelaçãoDeReceitasEDespesasToolStripMenuItem.Name = "RelaçãoDeReceitasEDespesasToolStripMenuItem"
        Me.RelaçãoDeReceitasEDespesasToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.RelaçãoDeReceitasEDespesasToolStripMenuItem.Text = "Relação de Receitas e Despesas"
        '
        'RelaçãoDeFluxoDeCaixaToolStripMenuItem
        '
        Me.RelaçãoDeFluxoDeCaixaToolStripMenuItem.Name = "RelaçãoDeFluxoDeCaixaToolStripMenuItem"
        Me.RelaçãoDeFluxoDeCaixaToolStripMenuItem.Size = New System.Drawing.Size(300, 22)
        Me.RelaçãoDeFluxoDeCaixaToolStripMenuItem.Text = "Relação de Fluxo de Caixa"
        '
        'VendasToolStripMenuItem
        '
        Me.VendasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AtendimentoToolStripMenuItem, Me.VenderToolStripMenuItem, Me.ConfigurarVendaToolStripMenuItem, Me.PósVendaToolStripMenuItem, Me.ExcluirVendaToolStripMenuItem, Me.CustoAdicionalToolStripMenuItem, Me.ListaDeCasamentoToolStripMenuItem, Me.PesquisaVendaDoDiaToolStripMenuItem, Me.RelaçãoDeEntregasAgendadasToolStripMenuItem, Me.RelaçãoDeValesExcluídosToolStripMenuItem, Me.RelaçãoDeVendasToolStripMenuItem, Me.RelaçãoDeOrçamentosToolStripMenuItem, Me.RelaçãoDeVendasDeUmClienteToolStripMenuItem, Me.RelaçãoDeMaioresClientesToolStripMenuItem, Me.RelaçãoDeComissãoToolStripMenuItem, Me.RelaçãoDeComissãoExternaToolStripMenuItem, Me.RelaçãoDeOrdemDeServiçoToolStripMenuItem, Me.RelaçãoDeProdutosVendidosToolStripMenuItem, Me.RelaçãoDeAtendimentosToolStripMenuItem, Me.RelaçãoDeCustoAdicionalToolStripMenuItem, Me.RelaçãoDeMediçãoApresentaçãoAgendadaToolStripMenuItem, Me.RelaçãoDePósVendaToolStripMenuItem, Me.PesquisToolStripMenuItem, Me.RelaçãoDeInvestEmPropagandaToolStripMenuItem, Me.RelaçãoDeApuraçãoDeResultadosToolStripMenuItem})
        Me.VendasToolStripMenuItem.Image = My.Resources.Resources.vendas
        Me.VendasToolStripMenuItem.Name = "VendasToolStripMenuItem"
        Me.VendasToolStripMenuItem.Size = New System.Drawing.Size(73, 20)
        Me.VendasToolStripMenuItem.Text = "Vendas"
        '
        'AtendimentoToolStripMenuItem
        '
        Me.AtendimentoToolStripMenuItem.Name = "AtendimentoToolStripMenuItem"
        Me.AtendimentoToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.AtendimentoToolStripMenuItem.Text = "Atendimento"
        '
        'VenderToolStripMenuItem
        '
        Me.VenderToolStripMenuItem.Name = "VenderToolStripMenuItem"
        Me.VenderToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.VenderToolStripMenuItem.Text = "Vender"
        '
        'ConfigurarVendaToolStripMenuItem
        '
        Me.ConfigurarVendaToolStripMenuItem.Name = "ConfigurarVendaToolStripMenuItem"
        Me.ConfigurarVendaToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.ConfigurarVendaToolStripMenuItem.Text = "Assistência Técnica"
        '
        'PósVendaToolStripMenuItem
        '
        Me.PósVendaToolStripMenuItem.Name = "PósVendaToolStripMenuItem"
        Me.PósVendaToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.PósVendaToolStripMenuItem.Text = "Pós Venda"
        '
        'ExcluirVendaToolStripMenuItem
        '
        Me.ExcluirVendaToolStripMenuItem.Name = "ExcluirVendaToolStripMenuItem"
        Me.ExcluirVendaToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.ExcluirVendaToolStripMenuItem.Text = "Excluir Venda"
        '
        'CustoAdicionalToolStripMenuItem
        '
        Me.CustoAdicionalToolStripMenuItem.Name = "CustoAdicionalToolStripMenuItem"
        Me.CustoAdicionalToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.CustoAdicionalToolStripMenuItem.Text = "Custo Adicional"
        '
        'ListaDeCasamentoToolStripMenuItem
        '
        Me.ListaDeCasamentoToolStripMenuItem.Name = "ListaDeCasamentoToolStripMenuItem"
        Me.ListaDeCasamentoToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.ListaDeCasamentoToolStripMenuItem.Text = "Lista de Casamento"
        Me.ListaDeCasamentoToolStripMenuItem.Visible = False
        '
        'PesquisaVendaDoDiaToolStripMenuItem
        '
        Me.PesquisaVendaDoDiaToolStripMenuItem.Name = "PesquisaVendaDoDiaToolStripMenuItem"
        Me.PesquisaVendaDoDiaToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.PesquisaVendaDoDiaToolStripMenuItem.Text = "Pesquisa Venda do Dia"
        '
        'RelaçãoDeEntregasAgendadasToolStripMenuItem
        '
        Me.RelaçãoDeEntregasAgendadasToolStripMenuItem.Name = "RelaçãoDeEntregasAgendadasToolStripMenuItem"
        Me.RelaçãoDeEntregasAgendadasToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeEntregasAgendadasToolStripMenuItem.Text = "Relação de Entregas Agendadas"
        '
        'RelaçãoDeValesExcluídosToolStripMenuItem
        '
        Me.RelaçãoDeValesExcluídosToolStripMenuItem.Name = "RelaçãoDeValesExcluídosToolStripMenuItem"
        Me.RelaçãoDeValesExcluídosToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeValesExcluídosToolStripMenuItem.Text = "Relação de Vales Excluídos"
        '
        'RelaçãoDeVendasToolStripMenuItem
        '
        Me.RelaçãoDeVendasToolStripMenuItem.Name = "RelaçãoDeVendasToolStripMenuItem"
        Me.RelaçãoDeVendasToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeVendasToolStripMenuItem.Text = "Relação de Vendas"
        '
        'RelaçãoDeOrçamentosToolStripMenuItem
        '
        Me.RelaçãoDeOrçamentosToolStripMenuItem.Name = "RelaçãoDeOrçamentosToolStripMenuItem"
        Me.RelaçãoDeOrçamentosToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeOrçamentosToolStripMenuItem.Text = "Relação de Orçamentos"
        '
        'RelaçãoDeVendasDeUmClienteToolStripMenuItem
        '
        Me.RelaçãoDeVendasDeUmClienteToolStripMenuItem.Name = "RelaçãoDeVendasDeUmClienteToolStripMenuItem"
        Me.RelaçãoDeVendasDeUmClienteToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeVendasDeUmClienteToolStripMenuItem.Text = "Relação de Vendas de Um Cliente"
        '
        'RelaçãoDeMaioresClientesToolStripMenuItem
        '
        Me.RelaçãoDeMaioresClientesToolStripMenuItem.Name = "RelaçãoDeMaioresClientesToolStripMenuItem"
        Me.RelaçãoDeMaioresClientesToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeMaioresClientesToolStripMenuItem.Text = "Relação de Maiores Clientes"
        Me.RelaçãoDeMaioresClientesToolStripMenuItem.Visible = False
        '
        'RelaçãoDeComissãoToolStripMenuItem
        '
        Me.RelaçãoDeComissãoToolStripMenuItem.Name = "RelaçãoDeComissãoToolStripMenuItem"
        Me.RelaçãoDeComissãoToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeComissãoToolStripMenuItem.Text = "Relação de Comissão"
        '
        'RelaçãoDeComissãoExternaToolStripMenuItem
        '
        Me.RelaçãoDeComissãoExternaToolStripMenuItem.Name = "RelaçãoDeComissãoExternaToolStripMenuItem"
        Me.RelaçãoDeComissãoExternaToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeComissãoExternaToolStripMenuItem.Text = "Relação de Comissão Externa"
        '
        'RelaçãoDeOrdemDeServiçoToolStripMenuItem
        '
        Me.RelaçãoDeOrdemDeServiçoToolStripMenuItem.Name = "RelaçãoDeOrdemDeServiçoToolStripMenuItem"
        Me.RelaçãoDeOrdemDeServiçoToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeOrdemDeServiçoToolStripMenuItem.Text = "Relação de Ordem de Serviço"
        '
        'RelaçãoDeProdutosVendidosToolStripMenuItem
        '
        Me.RelaçãoDeProdutosVendidosToolStripMenuItem.Name = "RelaçãoDeProdutosVendidosToolStripMenuItem"
        Me.RelaçãoDeProdutosVendidosToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeProdutosVendidosToolStripMenuItem.Text = "Relação de Produtos Vendidos"
        '
        'RelaçãoDeAtendimentosToolStripMenuItem
        '
        Me.RelaçãoDeAtendimentosToolStripMenuItem.Name = "RelaçãoDeAtendimentosToolStripMenuItem"
        Me.RelaçãoDeAtendimentosToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeAtendimentosToolStripMenuItem.Text = "Relação de Atendimentos"
        '
        'RelaçãoDeCustoAdicionalToolStripMenuItem
        '
        Me.RelaçãoDeCustoAdicionalToolStripMenuItem.Name = "RelaçãoDeCustoAdicionalToolStripMenuItem"
        Me.RelaçãoDeCustoAdicionalToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeCustoAdicionalToolStripMenuItem.Text = "Relação de Custo Adicional"
        '
        'RelaçãoDeMediçãoApresentaçãoAgendadaToolStripMenuItem
        '
        Me.RelaçãoDeMediçãoApresentaçãoAgendadaToolStripMenuItem.Name = "RelaçãoDeMediçãoApresentaçãoAgendadaToolStripMenuItem"
        Me.RelaçãoDeMediçãoApresentaçãoAgendadaToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeMediçãoApresentaçãoAgendadaToolStripMenuItem.Text = "Relação de Medição/Apresentação Agendada"
        '
        'RelaçãoDePósVendaToolStripMenuItem
        '
        Me.RelaçãoDePósVendaToolStripMenuItem.Name = "RelaçãoDePósVendaToolStripMenuItem"
        Me.RelaçãoDePósVendaToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDePósVendaToolStripMenuItem.Text = "Relação de Pós Venda"
        '
        'PesquisToolStripMenuItem
        '
        Me.PesquisToolStripMenuItem.Name = "PesquisToolStripMenuItem"
        Me.PesquisToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.PesquisToolStripMenuItem.Text = "Pesquisa Comparativo por Período"
        '
        'RelaçãoDeInvestEmPropagandaToolStripMenuItem
        '
        Me.RelaçãoDeInvestEmPropagandaToolStripMenuItem.Name = "RelaçãoDeInvestEmPropagandaToolStripMenuItem"
        Me.RelaçãoDeInvestEmPropagandaToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeInvestEmPropagandaToolStripMenuItem.Text = "Relação de Invest. em Propaganda"
        '
        'RelaçãoDeApuraçãoDeResultadosToolStripMenuItem
        '
        Me.RelaçãoDeApuraçãoDeResultadosToolStripMenuItem.Name = "RelaçãoDeApuraçãoDeResultadosToolStripMenuItem"
        Me.RelaçãoDeApuraçãoDeResultadosToolStripMenuItem.Size = New System.Drawing.Size(314, 22)
        Me.RelaçãoDeApuraçãoDeResultadosToolStripMenuItem.Text = "Relação de Apuração de Resultados"
        '
        'RelaçãoDeMaioresToolStripMenuItem
        '
        Me.RelaçãoDeMaioresToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NotaFiscalDeEntradaToolStripMenuItem, Me.RelaçãoDeNFeEntradaToolStripMenuItem, Me.NotaFiscalDeSaídaEletrônicaToolStripMenuItem})
        Me.RelaçãoDeMaioresToolStripMenuItem.Image = My.Resources.Resources.nfe
        Me.RelaçãoDeMaioresToolStripMenuItem.Name = "RelaçãoDeMaioresToolStripMenuItem"
        Me.RelaçãoDeMaioresToolStripMenuItem.Size = New System.Drawing.Size(172, 20)
        Me.RelaçãoDeMaioresToolStripMenuItem.Text = "Nota Fiscal / Faturamento"
        '
        'NotaFiscalDeEntradaToolStripMenuItem
        '
        Me.NotaFiscalDeEntradaToolStripMenuItem.Name = "NotaFiscalDeEntradaToolStripMenuItem"
        Me.NotaFiscalDeEntradaToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.NotaFiscalDeEntradaToolStripMenuItem.Text = "Nota Fiscal de Entrada"
        '
        'RelaçãoDeNFeEntradaToolStripMenuItem
        '
        Me.RelaçãoDeNFeEntradaToolStripMenuItem.Name = "RelaçãoDeNFeEntradaToolStripMenuItem"
        Me.RelaçãoDeNFeEntradaToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.RelaçãoDeNFeEntradaToolStripMenuItem.Text = "Relação de NFe Entrada"
        '
        'NotaFiscalDeSaídaEletrônicaToolStripMenuItem
        '
        Me.NotaFiscalDeSaídaEletrônicaToolStripMenuItem.Name = "NotaFiscalDeSaídaEletrônicaToolStripMenuItem"
        Me.NotaFiscalDeSaídaEletrônicaToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.NotaFiscalDeSaídaEletrônicaToolStripMenuItem.Text = "Nota Fiscal de Saída - Eletrônica"
        '
        'DepartamentoPessoalToolStripMenuItem
        '
        Me.DepartamentoPessoalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FuncionáriosToolStripMenuItem, Me.CadastroDePermissãoToolStripMenuItem, Me.ObservaçãoUsuárioToolStripMenuItem, Me.CadastroDeValeDeFuncionárioToolStripMenuItem, Me.PesquisaRelatórioValeFuncionárioToolStripMenuItem, Me.PesquisaProduçãoFuncionárioToolStripMenuItem, Me.LançamentoDeFaltasDosFuncionárioToolStripMenuItem, Me.LançamentoDeHorasExtrasToolStripMenuItem, Me.MontagemDePagametoToolStripMenuItem})
        Me.DepartamentoPessoalToolStripMenuItem.Image = My.Resources.Resources.departamento_pessoal
        Me.DepartamentoPessoalToolStripMenuItem.Name = "DepartamentoPessoalToolStripMenuItem"
        Me.DepartamentoPessoalToolStripMenuItem.Size = New System.Drawing.Size(153, 20)
        Me.DepartamentoPessoalToolStripMenuItem.Text = "Departamento Pessoal"
        '
        'FuncionáriosToolStripMenuItem
        '
        Me.FuncionáriosToolStripMenuItem.Name = "FuncionáriosToolStripMenuItem"
        Me.FuncionáriosToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.FuncionáriosToolStripMenuItem.Text = "Funcionários"
        '
        'CadastroDePermissãoToolStripMenuItem
        '
        Me.CadastroDePermissãoToolStripMenuItem.Name = "CadastroDePermissãoToolStripMenuItem"
        Me.CadastroDePermissãoToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.CadastroDePermissãoToolStripMenuItem.Text = "Cadastro de Permissão"
        '
        'ObservaçãoUsuárioToolStripMenuItem
        '
        Me.ObservaçãoUsuárioToolStripMenuItem.Name = "ObservaçãoUsuárioToolStripMenuItem"
        Me.ObservaçãoUsuárioToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.ObservaçãoUsuárioToolStripMenuItem.Text = "Observação Usuário"
        '
        'CadastroDeValeDeFuncionárioToolStripMenuItem
        '
        Me.CadastroDeValeDeFuncionárioToolStripMenuItem.Name = "CadastroDeValeDeFuncionárioToolStripMenuItem"
        Me.CadastroDeValeDeFuncionárioToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.CadastroDeValeDeFuncionárioToolStripMenuItem.Text = "Cadastro de Vale de Funcionário"
        '
        'PesquisaRelatórioValeFuncionárioToolStripMenuItem
        '
        Me.PesquisaRelatórioValeFuncionárioToolStripMenuItem.Name = "PesquisaRelatórioValeFuncionárioToolStripMenuItem"
        Me.PesquisaRelatórioValeFuncionárioToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.PesquisaRelatórioValeFuncionárioToolStripMenuItem.Text = "Pesquisa / Relatório Vale Funcionário"
        '
        'PesquisaProduçãoFuncionárioToolStripMenuItem
        '
        Me.PesquisaProduçãoFuncionárioToolStripMenuItem.Name = "PesquisaProduçãoFuncionárioToolStripMenuItem"
        Me.PesquisaProduçãoFuncionárioToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.PesquisaProduçãoFuncionárioToolStripMenuItem.Text = "Pesquisa Produção Funcionário"
        '
        'LançamentoDeFaltasDosFuncionárioToolStripMenuItem
        '
        Me.LançamentoDeFaltasDosFuncionárioToolStripMenuItem.Name = "LançamentoDeFaltasDosFuncionárioToolStripMenuItem"
        Me.LançamentoDeFaltasDosFuncionárioToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.LançamentoDeFaltasDosFuncionárioToolStripMenuItem.Text = "Lançamento de Faltas dos Funcionários"
        '
        'LançamentoDeHorasExtrasToolStripMenuItem
        '
        Me.LançamentoDeHorasExtrasToolStripMenuItem.Name = "LançamentoDeHorasExtrasToolStripMenuItem"
        Me.LançamentoDeHorasExtrasToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.LançamentoDeHorasExtrasToolStripMenuItem.Text = "Lançamento de Horas Extras"
        '
        'MontagemDePagametoToolStripMenuItem
        '
        Me.MontagemDePagametoToolStripMenuItem.Name = "MontagemDePagametoToolStripMenuItem"
        Me.MontagemDePagametoToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.MontagemDePagametoToolStripMenuItem.Text = "Montagem de Pagamento"
        '
        'ExpediçãoMontagemToolStripMenuItem
        '
        Me.ExpediçãoMontagemToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EquipeDeMontagemToolStripMenuItem, Me.DataDePedidoÀFábricaToolStripMenuItem, Me.acompanhamentodevenda, Me.PercaDeProdutoToolStripMenuItem, Me.ListaDeProdutosPerdidosToolStripMenuItem, Me.ReciboDeEntregaDeMercadoriaToolStripMenuItem, Me.ControleDeMontagemToolStripMenuItem, Me.RelaçãoDePedidoÀFábricaToolStripMenuItem, Me.RelaçãoDeOrdemDeMontagemToolStripMenuItem})
        Me.ExpediçãoMontagemToolStripMenuItem.Image = My.Resources.Resources.entrega
        Me.ExpediçãoMontagemToolStripMenuItem.Name = "ExpediçãoMontagemToolStripMenuItem"
        Me.ExpediçãoMontagemToolStripMenuItem.Size = New System.Drawing.Size(158, 20)
        Me.ExpediçãoMontagemToolStripMenuItem.Text = "Expedição / Montagem"
        '
        'EquipeDeMontagemToolStripMenuItem
        '
        Me.EquipeDeMontagemToolStripMenuItem.Name = "EquipeDeMontagemToolStripMenuItem"
        Me.EquipeDeMontagemToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.EquipeDeMontagemToolStripMenuItem.Text = "Equipe de Montagem"
        '
        'DataDePedidoÀFábricaToolStripMenuItem
        '
        Me.DataDePedidoÀFábricaToolStripMenuItem.Name = "DataDePedidoÀFábricaToolStripMenuItem"
        Me.DataDePedidoÀFábricaToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.DataDePedidoÀFábricaToolStripMenuItem.Text = "Data de Pedido à Fábrica"
        '
        'acompanhamentodevenda
        '
        Me.acompanhamentodevenda.Name = "acompanhamentodevenda"
        Me.acompanhamentodevenda.Size = New System.Drawing.Size(249, 22)
        Me.acompanhamentodevenda.Text = "Acompanhamento de venda"
        '
        'PercaDeProdutoToolStripMenuItem
        '
        Me.PercaDeProdutoToolStripMenuItem.Name = "PercaDeProdutoToolStripMenuItem"
        Me.PercaDeProdutoToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.PercaDeProdutoToolStripMenuItem.Text = "Perca de Produto"
        '
        'ListaDeProdutosPerdidosToolStripMenuItem
        '
        Me.ListaDeProdutosPerdidosToolStripMenuItem.Name = "ListaDeProdutosPerdidosToolStripMenuItem"
        Me.ListaDeProdutosPerdidosToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ListaDeProdutosPerdidosToolStripMenuItem.Text = "Lista de Produtos Perdidos"
        '
        'ReciboDeEntregaDeMercadoriaToolStripMenuItem
        '
        Me.ReciboDeEntregaDeMercadoriaToolStripMenuItem.Name = "ReciboDeEntregaDeMercadoriaToolStripMenuItem"
        Me.ReciboDeEntregaDeMercadoriaToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ReciboDeEntregaDeMercadoriaToolStripMenuItem.Text = "Recibo de Entrega de Mercadoria"
        '
        'ControleDeMontagemToolStripMenuItem
        '
        Me.ControleDeMontagemToolStripMenuItem.Name = "ControleDeMontagemToolStripMenuItem"
        Me.ControleDeMontagemToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.ControleDeMontagemToolStripMenuItem.Text = "Controle de Montagem"
        '
        'RelaçãoDePedidoÀFábricaToolStripMenuItem
        '
        Me.RelaçãoDePedidoÀFábricaToolStripMenuItem.Name = "RelaçãoDePedidoÀFábricaToolStripMenuItem"
        Me.RelaçãoDePedidoÀFábricaToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.RelaçãoDePedidoÀFábricaToolStripMenuItem.Text = "Relação de Pedido à Fábrica"
        '
        'RelaçãoDeOrdemDeMontagemToolStripMenuItem
        '
        Me.RelaçãoDeOrdemDeMontagemToolStripMenuItem.Name = "RelaçãoDeOrdemDeMontagemToolStripMenuItem"
        Me.RelaçãoDeOrdemDeMontagemToolStripMenuItem.Size = New System.Drawing.Size(249, 22)
        Me.RelaçãoDeOrdemDeMontagemToolStripMenuItem.Text = "Relação de Ordem de Montagem"
        '
        'SobreToolStripMenuItem
        '
        Me.SobreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MensageiroToolStripMenuItem, Me.LimparTabelasToolStripMenuItem, Me.BackupRestoreToolStripMenuItem})
        Me.SobreToolStripMenuItem.Image = My.Resources.Resources.sobre
        Me.SobreToolStripMenuItem.Name = "SobreToolStripMenuItem"
        Me.SobreToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.SobreToolStripMenuItem.Text = "Sobre"
        '
        'MensageiroToolStripMenuItem
        '
        Me.MensageiroToolStripMenuItem.Name = "MensageiroToolStripMenuItem"
        Me.MensageiroToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.MensageiroToolStripMenuItem.Text = "Mensageiro"
        Me.MensageiroToolStripMenuItem.Visible = False
        '
        'LimparTabelasToolStripMenuItem
        '
        Me.LimparTabelasToolStripMenuItem.Name = "LimparTabelasToolStripMenuItem"
        Me.LimparTabelasToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.LimparTabelasToolStripMenuItem.Text = "Limpar Tabelas"
        '
        'BackupRestoreToolStripMenuItem
        '
        Me.BackupRestoreToolStripMenuItem.Name = "BackupRestoreToolStripMenuItem"
        Me.BackupRestoreToolStripMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.BackupRestoreToolStripMenuItem.Text = "Backup / Restore"
        '
        'ToolStrip
        '
        Me.ToolStrip.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton4, Me.ToolStripButton3, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton2, Me.CMB_RAZAO_EMPRESA, Me.TXT_ID_EMPRESA})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1370, 38)
        Me.ToolStrip.TabIndex = 6
        Me.ToolStrip.Text = "ToolStrip"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripButton4.Image = My.Resources.Resources.atendimento
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(85, 35)
        Me.ToolStripButton4.Text = "Atendimento"
        Me.ToolStripButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripButton3.Image = My.Resources.Resources.ler1
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(48, 35)
        Me.ToolStripButton3.Text = "Venda"
        Me.ToolStripButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripButton5.Image = My.Resources.Resources.segundavia
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(59, 35)
        Me.ToolStripButton5.Text = "AssTEC"
        Me.ToolStripButton5.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.ToolStripButton5.ToolTipText = "AssTEC"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripButton6.Image = My.Resources.Resources.valefuncionario
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(87, 35)
        Me.ToolStripButton6.Text = "Condominios"
        Me.ToolStripButton6.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripButton7.Image = My.Resources.Resources.ler
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(56, 35)
        Me.ToolStripButton7.Text = "Resumo"
        Me.ToolStripButton7.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripButton2.Image = My.Resources.Resources.sair
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(32, 35)
        Me.ToolStripButton2.Text = "Sair"
        Me.ToolStripButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        '
        'CMB_RAZAO_EMPRESA
        '
        Me.CMB_RAZAO_EMPRESA.Name = "CMB_RAZAO_EMPRESA"
        Me.CMB_RAZAO_EMPRESA.Size = New System.Drawing.Size(250, 38)
        Me.CMB_RAZAO_EMPRESA.ToolTipText = "Empresa"
        '
        'TXT_ID_EMPRESA
        '
        Me.TXT_ID_EMPRESA.Name = "TXT_ID_EMPRESA"
        Me.TXT_ID_EMPRESA.ReadOnly = True
        Me.TXT_ID_EMPRESA.Size = New System.Drawing.Size(40, 38)
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Size = New System.Drawing.Size(150, 175)
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.ToolStripDropDownButton1})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 535)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip.Size = New System.Drawing.Size(1370, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolStripStatusLabel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(550, 17)
        Me.ToolStripStatusLabel.Text = "Fornecedor do Software: Fone (00) 0000-0000. Site:  www.fornecedor.example"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.ToolStripDropDownButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDownButton1.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(120, 20)
        Me.ToolStripDropDownButton1.Text = "Equipe de suporte"
        Me.ToolStripDropDownButton1.ToolTipText = "Equipe"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(313, 22)
        Me.ToolStripMenuItem4.Text = "Suporte - suporte@fornecedor.example"
        '
        'frm_menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1370, 557)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frm_menu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_menu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
