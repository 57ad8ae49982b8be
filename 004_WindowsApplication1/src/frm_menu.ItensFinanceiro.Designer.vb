Partial Class frm_menu
    Inherits System.Windows.Forms.Form

    Friend WithEvents RelaçãoDeTítulosVencerEVencidosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeLimiteDeCréditoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeAniversariantesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeCobrançasEfetuadasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastroManutençãoDeFornecedorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutençãoDeContasÀPagarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LançarVáriosTítulosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaixaDeVáriosTítulosContasAPagarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesquisaFornecedorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesquisaTitulosDoFornecedorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeFornecedorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeTítulosPorFornecedorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeTitulosVencerEVencidorCPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControleBancárioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BancoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContaCorrenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistóricoDeContaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContaContábilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LançamentoEmContaCorrenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LançamentoDeChequesCompensadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastroDeChequeSemFundoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDosSaldosContaCorrenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeExtratoDeContaCorrenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeChequeACompensarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeReceitasEDespesasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeFluxoDeCaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VendasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtendimentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VenderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurarVendaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PósVendaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcluirVendaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustoAdicionalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
