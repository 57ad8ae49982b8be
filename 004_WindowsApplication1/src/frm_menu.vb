' Declares the menu bar and the menu items for one part of a partial Windows Forms class, plus one
' private string field. None of these objects is created here: each field stays Nothing until
' something assigns it, so any code that reads them must run after that assignment. Because the
' menu fields are WithEvents, handlers can be bound to them through Handles clauses, and assigning
' a new instance moves those bindings to the new object.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_menu
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Top-level bar of the form; the ToolStripMenuItem fields below are declared flat, so how they
    ''' nest under this strip depends on the DropDownItems collections they are added to, not on
    ''' their order in this list.
    ''' </summary>
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' Friend access lets any code in the same assembly reach each item directly, for example to
    ''' enable, hide or click it; with WithEvents, assigning Nothing to one of these fields detaches
    ''' its Handles-bound Click handlers.
    ''' </summary>
    Friend WithEvents ParametrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CentroDeCustoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormaDePagamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CondiçãoDePagamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ObservaçõesNFeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CFOPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransportadoraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CarrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ControleDeEstoqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnidadeDeMedidaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FamíliaDeProdutosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProdutosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RMAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastroDeOrdemDeCompraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LançamentoAvulsoDeEstoqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReimprimirOrdemDeCompraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaDePreçosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaDeEstoqueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaDePreçosComValor000zeroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaEstoqueMinimomáximoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaDeOrdemDeCompraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaDeProdutosCompradosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListaDeEtiquetaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContasÀReceberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastroManutençãoDeClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutençãoDeContasÀReceberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaixaDeVáriosTítulosContasAReceberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastroCréditoClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlterarStatusDoClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CobrançasEfetuadasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesquisaClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PesquisaTitulosDoClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ValoresÀReceberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeClientesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelaçãoDeTítulosPorClienteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level makes this a Private instance field, so each open instance of the form
    ''' keeps its own value, and the field starts as Nothing until it is assigned.
    ''' </summary>
    Dim vmenu As String

End Class
