' Declares a System.Windows.Forms.Form subclass made of Friend WithEvents controls plus four
' private working fields. The imports bring SQL Server client types, datasets and the Crystal
' Reports engine into scope for the class. Each control field starts as Nothing until it is
' assigned, and assigning it attaches any method whose Handles clause names it. The controls
' include text boxes for issuer data, txt_id_venda, CFOP values, txt_retorno, txt_recibo and
' TXT_Justificativa; action buttons; grid columns; and pnl_cancela_nf with its own txt_canc_
' fields. The four Dim fields keep their values between calls on the same form instance.
Imports System.Windows.Forms.KeyEventArgs
Imports System.Data.SqlClient
Imports System.Data.DataSet
Imports Scripts
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports SyroVo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning any of these WithEvents fields moves Handles-clause handlers from the old
    ''' control to the new one, and setting a field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text on these boxes is always a String, so numeric entries such as codes or phone numbers
    ''' must be converted before use in arithmetic or as typed SQL parameters.
    ''' </summary>
    Friend WithEvents txt_razao_social As System.Windows.Forms.TextBox
    Friend WithEvents txt_bairro_dados_emitente As System.Windows.Forms.TextBox
    Friend WithEvents txt_codigo_seg_emitente As System.Windows.Forms.TextBox
    Friend WithEvents txt_complemento_dados_emitente As System.Windows.Forms.TextBox
    Friend WithEvents txt_municipio_dados_emitente As System.Windows.Forms.TextBox
    Friend WithEvents txt_telefone_dados_emitente As System.Windows.Forms.TextBox
    Friend WithEvents txt_endereco_dados_emitente As System.Windows.Forms.TextBox
    Friend WithEvents txt_cod_municipio_dados_emitente As System.Windows.Forms.TextBox
    Friend WithEvents txt_nome_fantasia_emitente As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txt_inscricao_estadual As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txt_cnpj_dados_emitente As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txt_id_venda As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents bt_sair As System.Windows.Forms.Button
    Friend WithEvents bt_gerar As System.Windows.Forms.Button
    Friend WithEvents bt_desfazer As System.Windows.Forms.Button
    Friend WithEvents bt_salvar As System.Windows.Forms.Button
    ''' <summary>
    ''' A ComboBox and two text boxes all carry CFOP values, and nothing declared here keeps them in
    ''' step, so reading one does not guarantee the others match.
    ''' </summary>
    Friend WithEvents cmb_cfop_dados_gerais As System.Windows.Forms.ComboBox
    Friend WithEvents txt_cliente As System.Windows.Forms.TextBox
    Friend WithEvents txt_nr_nfe As System.Windows.Forms.TextBox
    Friend WithEvents txt_cfop_dados_gerais As System.Windows.Forms.TextBox
    Friend WithEvents txt_cfop As System.Windows.Forms.TextBox
    Friend WithEvents txt_crt_emitente As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These are column objects, not grids; they display data only after being added to a
    ''' DataGridView's Columns collection.
    ''' </summary>
    Friend WithEvents dbg_data_vencimento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dbg_valor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txt_retorno As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_id_item As System.Windows.Forms.TextBox
    Friend WithEvents txt_markup As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' FileName holds the chosen path only when ShowDialog returns DialogResult.OK, so read it only
    ''' in that case.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents check_preview As System.Windows.Forms.CheckBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txt_recibo As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' A DateTimePicker's Value is never empty and starts at the current date and time, so it
    ''' cannot by itself show that no date was entered.
    ''' </summary>
    Friend WithEvents dtprotocolonfe As System.Windows.Forms.DateTimePicker
    Friend WithEvents TXT_Justificativa As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents bt_imprimir As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These four columns, like the two above, need a DataGridView to host them before they show
    ''' anything.
    ''' </summary>
    Friend WithEvents numero_nf As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_poduto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unidade_medida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Btn_Ler_XML As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    ''' <summary>
    ''' The panel groups the cancellation inputs declared below it; hiding or disabling the panel
    ''' hides or disables every control placed inside it.
    ''' </summary>
    Friend WithEvents pnl_cancela_nf As System.Windows.Forms.Panel
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents bt_sair_cancelamento As System.Windows.Forms.Button
    Friend WithEvents bt_cancelar As System.Windows.Forms.Button
    Friend WithEvents txt_canc_cpf_nf As System.Windows.Forms.TextBox
    Friend WithEvents txt_canc_motivo_nf As System.Windows.Forms.TextBox
    Friend WithEvents txt_canc_protocolo_nf As System.Windows.Forms.TextBox
    Friend WithEvents txt_canc_chave_nf As System.Windows.Forms.TextBox
    Friend WithEvents txt_canc_nr_nfe As System.Windows.Forms.TextBox
    Friend WithEvents bt_inutilizar As System.Windows.Forms.Button
    Friend WithEvents Label88 As System.Windows.Forms.Label

    ''' <summary>
    ''' Long is 64-bit, so note numbers above Integer.MaxValue fit; the field reads 0 until
    ''' assigned.
    ''' </summary>
    Dim NNotaFiscal As Long
    ''' <summary>
    ''' Both message strings start as Nothing; concatenation with &amp; treats Nothing as empty, but
    ''' calling a method on them before assignment throws NullReferenceException.
    ''' </summary>
    Dim MensErro As String
    Dim SMensagem As String
    ''' <summary>
    ''' bContinua reads False until some code sets it.
    ''' </summary>
    Dim bContinua As Boolean

#Region " Funções Gerais "

#End Region

#Region "PARTE 1 - Botões da tela"


#End Region

#Region "PARTE 4 - Pop Ups"


#End Region

#Region "PARTE 5 - ComboBoxes"


#End Region

#Region "PARTE 6 - CheckBoxes"


#End Region


#Region " Funções Específicas "

#Region "PARTE 6 - Métodos Diversos (Inclui chamadas de outras telas)"

#End Region

#Region " Funções Boleto"


#End Region
#End Region

End Class
