Partial Class frm_menu
    Inherits System.Windows.Forms.Form

    Friend WithEvents ControleDeMontagemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReciboDeEntregaDeMercadoriaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDePedidoÀFábricaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeOrdemDeMontagemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SobreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MensageiroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LimparTabelasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupRestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArquitetoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LançamentoDeFaltasDosFuncionárioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LançamentoDeHorasExtrasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MontagemDePagametoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastroDeCondominioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmpresaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FinanceiraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeApuraçãoDeResultadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeComissãoExternaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastroLiberacaoFinanceira As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents acompanhamentodevenda As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastroPermuta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FichaKardexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CMB_RAZAO_EMPRESA As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TXT_ID_EMPRESA As System.Windows.Forms.ToolStripTextBox
End Class
