' Designer half of a partial Windows Forms class for a permission screen. It declares the form's
' controls: a combo box and a text box for the user, roughly sixty check boxes, an image list, a
' label and a panel. The constructor's only step is InitializeComponent. Dispose releases the
' component container before the base form. Because every control field is declared WithEvents,
' handler methods elsewhere in the partial class can bind to them with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cad_permissao
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent assigns it, so any constructor
    ''' code that touches a control must come after this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form still disposes its own resources even if disposing
        ' the component container throws.
        Try
            ' When disposing is False the call comes from finalization, where other managed
            ' objects must not be touched, so the container is skipped. The container is also
            ' skipped when it is Nothing, for example when no component ever needed one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call runs last, so owned components are released before the form itself is
            ' torn down.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means that assigning a new CheckBox to this field moves any Handles-bound
    ''' handlers to the new instance, and setting it to Nothing detaches them. Friend access lets
    ''' other code in the same assembly read these fields.
    ''' </summary>
    Friend WithEvents chk_vender As System.Windows.Forms.CheckBox
    Friend WithEvents chk_relacao_produtos_vendidos As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cadastro_atendimento As System.Windows.Forms.CheckBox
    Friend WithEvents chk_relacao_entrega_agendada As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesquisa_venda_dia As System.Windows.Forms.CheckBox
    Friend WithEvents chk_relacao_vales_excluidos As System.Windows.Forms.CheckBox
    Friend WithEvents chk_relacao_vendas_clientes As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pos_venda As System.Windows.Forms.CheckBox
    Friend WithEvents chk_relacao_ordem_serviço As System.Windows.Forms.CheckBox
    Friend WithEvents chk_relacao_atendimento As System.Windows.Forms.CheckBox
    Friend WithEvents chk_relacao_custo_adicional As System.Windows.Forms.CheckBox
    Friend WithEvents chk_relacao_comissao As System.Windows.Forms.CheckBox
    Friend WithEvents chk_nota_fiscal_entrada As System.Windows.Forms.CheckBox
    Friend WithEvents chk_observacao_usuario As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cadastro_funcionario As System.Windows.Forms.CheckBox
    Friend WithEvents chk_perca_produto As System.Windows.Forms.CheckBox
    Friend WithEvents chk_lista_produto_perdido As System.Windows.Forms.CheckBox
    Friend WithEvents chk_equipe_montagem As System.Windows.Forms.CheckBox
    Friend WithEvents chk_controle_montagem As System.Windows.Forms.CheckBox
    Friend WithEvents chk_recibo_entrega_mercadoria As System.Windows.Forms.CheckBox
    Friend WithEvents chk_mensageiro As System.Windows.Forms.CheckBox
    Friend WithEvents chk_limpar_tabelas As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The image list is declared alongside the controls, and the designer container is what holds
    ''' it for disposal.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    ''' <summary>
    ''' The user is chosen in this combo box, while the text box below carries an identifier
    ''' alongside it.
    ''' </summary>
    Friend WithEvents cmb_nome_usuario As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_usuario As System.Windows.Forms.TextBox
    Friend WithEvents chk_permissao As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A CheckBox like the others. Its role relative to the permission boxes depends on handlers
    ''' attached through WithEvents.
    ''' </summary>
    Friend WithEvents chk_marcar_desmascar As System.Windows.Forms.CheckBox
    Friend WithEvents chk_nfe_saida As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_backup As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_atendimento_medicao As System.Windows.Forms.CheckBox
    Friend WithEvents chk_etiqueta_produto As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_vale_funcionario As System.Windows.Forms.CheckBox
    Friend WithEvents chk_pesq_vale_funcionario As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_nfe_entrada As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_pos_venda As System.Windows.Forms.CheckBox
    Friend WithEvents chk_producao_funcionario As System.Windows.Forms.CheckBox
    Friend WithEvents chk_comparativo_venda As System.Windows.Forms.CheckBox
    Friend WithEvents chk_data_pedido_fabrica As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_pedido_fabrica As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_lcto_avulso_estoque As System.Windows.Forms.CheckBox
    Friend WithEvents chk_lista_casamento As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_cobrancas_efetuadas As System.Windows.Forms.CheckBox
    Friend WithEvents chk_investimento_propaganda As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_ordem_montagem As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_fluxo_caixa As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_orcamento As System.Windows.Forms.CheckBox
    Friend WithEvents chk_arquiteto As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_falta_funcionario As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_horas_extras As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_montar_pagamento As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_condominio As System.Windows.Forms.CheckBox
    Friend WithEvents chk_empresa As System.Windows.Forms.CheckBox
    Friend WithEvents chk_cad_financeira As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_apuracao_resultado As System.Windows.Forms.CheckBox
    Friend WithEvents chk_rel_comissoes_externas As System.Windows.Forms.CheckBox
    Friend WithEvents chk_liberacao_financeira As System.Windows.Forms.CheckBox
    Friend WithEvents chk_revisao_projeto As System.Windows.Forms.CheckBox
    Friend WithEvents chk_acompanhamento_venda As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Label1 and Panel1 keep the designer's default names.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chk_cad_permuta As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' This is the last of the declared check boxes, and like the rest it is Nothing until
    ''' initialization runs.
    ''' </summary>
    Friend WithEvents chk_rel_kardex As System.Windows.Forms.CheckBox
End Class
