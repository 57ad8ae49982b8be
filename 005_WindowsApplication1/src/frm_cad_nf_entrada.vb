' Declares part of a designer-generated Windows form: a label, a combo box, three buttons and ten
' product-grid columns as WithEvents fields, plus private fields for the received-goods text and
' running volume and total figures.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared as a Label, not a ComboBox, despite its prefix.
    ''' </summary>
    Friend WithEvents cmb_mercadoria_entregue As Label
    Friend WithEvents cmb_mercadoria_recebida As ComboBox
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    ''' <summary>
    ''' WithEvents lets methods elsewhere in this partial class handle these columns' events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents id_produto As DataGridViewTextBoxColumn
    Friend WithEvents descricao_produto As DataGridViewTextBoxColumn
    Friend WithEvents unidade_medida As DataGridViewTextBoxColumn
    Friend WithEvents quantidade As DataGridViewTextBoxColumn
    Friend WithEvents valor_unitario As DataGridViewTextBoxColumn
    Friend WithEvents valor_total As DataGridViewTextBoxColumn
    Friend WithEvents excluir As DataGridViewImageColumn
    Friend WithEvents id_interno As DataGridViewTextBoxColumn
    Friend WithEvents Volume As DataGridViewTextBoxColumn
    Friend WithEvents IDVENDA As DataGridViewTextBoxColumn

    '--- Variavel de mercadoria recebida
    Private vMercadoriaRecebida As String

    '--- Variavel que soma a quantidade de volumes que forem sendo inseridos
    Private vQuantidadeVolume As Double
    ''' <summary>
    ''' A second volume counter, kept apart from vQuantidadeVolume; like it, it starts at 0.
    ''' </summary>
    Private vQuantidadeVolumeVenda As Double

    ''' <summary>
    ''' Starts at 0 until code assigns it.
    ''' </summary>
    Private Total As Double

End Class
