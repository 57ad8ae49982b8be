' Declares fields for a designer-generated partial Windows form: thirteen DataGridView text-box
' columns, held as Friend WithEvents so Handles clauses in the class can bind to them, plus
' private working values and one Public integer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents TipoAstec As DataGridViewTextBoxColumn
    Friend WithEvents DataEmissaoAstec As DataGridViewTextBoxColumn
    Friend WithEvents IdUsuario As DataGridViewTextBoxColumn
    Friend WithEvents DefeitoAstec As DataGridViewTextBoxColumn
    Friend WithEvents MontadorASTEC As DataGridViewTextBoxColumn
    Friend WithEvents mercadoriaentregue As DataGridViewTextBoxColumn
    Friend WithEvents UltimoContato As DataGridViewTextBoxColumn
    Friend WithEvents Diascontato As DataGridViewTextBoxColumn
    Friend WithEvents Prioridade As DataGridViewTextBoxColumn
    Friend WithEvents TipoFinalizacao As DataGridViewTextBoxColumn
    Friend WithEvents ObservacaoOS As DataGridViewTextBoxColumn
    Friend WithEvents MercadoriaEntregueAssistencia As DataGridViewTextBoxColumn

    ''' <summary>
    ''' Dim at class level makes these fields Private; the String starts as Nothing and each Double
    ''' as 0 until assigned.
    ''' </summary>
    Dim vTipoIndicador As String
    Dim vsomatotalsaldo As Double
    Dim vValorRoyates As Double
    Dim vTaxaRoyates As Double
    Dim vPercComMontador As Double
    ''' <summary>
    ''' Being Public, vCodigoCompra can be set from outside the form, and it reads 0 until set.
    ''' </summary>
    Public vCodigoCompra As Integer

End Class
