' Holds the application's global state as module-level Public fields: ADODB recordsets, a copy of
' the connection string, search and message texts, company settings, and payroll, commission, tax
' and scheduling values. There are no methods, so values pass between routines by one writing a
' field and another reading it later, and a reader depends on the writer having run first. For
' example, Conexao_Mysql fills vCaminho_CR and Rotina_Erro fills smenserro. Fields start at their
' type's default: Nothing for String and objects, zero for numbers.
Imports System.Data.OleDb
Imports ADODB
Imports Microsoft.VisualBasic.DateInterval

Module mod_declara_variavel
    ''' <summary>
    ''' frm holds one Form reference shared by all modules and is Nothing until assigned.
    ''' </summary>
    Public frm As System.Windows.Forms.Form
    ''' <summary>
    ''' The three recordsets are created when the module is first used and are shared by every
    ''' caller. ADODB raises an error when Open is called on a recordset that is already open, so a
    ''' routine must close one before reusing it.
    ''' </summary>
    Public TB As New ADODB.Recordset
    Public TBPesq As New ADODB.Recordset
    Public TBPesq1 As New ADODB.Recordset
    ''' <summary>
    ''' sql is one shared String, so each assignment replaces the previous query text.
    ''' </summary>
    Public vServidor As String, sql As String, vCodigo As String
    Public vPergunta As String, vPesquisa0 As String, vPesquisa1 As String, vPesquisa2 As String, vSenha_Geral As String, vMensagem As String
    Public vCaminho_CR As String
    Public vAcesso_A_empresa As String
    Public vRazao_Social_Emitente As String
    Public vData_Inicial As String, vData_Final As String
    Public vDia_Vencimento As String
    Public vDados_Parcelamento As String
    Public vNome_Formulario As String
    Public vLeitura_Cheque As String
    Public vBandeira As String
    Public vStatus As String
    Public vNCM As String
    Public vUsuario As String
    Public vCaminho_Empresa As String
    Public vLocal_Acesso As String
    Public vEstoque_NFe As String
    Public vModelo_Venda As String
    Public vSolicitar_Medida As String
    Public vOptante_Simples As String
    Public vMensagem_Limite_Cliente As String
    Public vObrigatorio_Email_Cliente As String
    Public vAtend_Venda As String
    Public vCST As String
    Public vNumero_Contrato As String
    Public vCaminho_Promob As String
    Public vCaminho_Email As String
    ''' <summary>
    ''' Rotina_Erro sets this to "Erro na rotina " followed by the routine name, so it keeps the
    ''' name from the most recent call.
    ''' </summary>
    Public smenserro As String '=> Mensagem de Erro
    Public vGarantia As String
    Public vImprimir_Salario As String
    Public vCargo_Funcionario As String
    Public vCidade_Empresa As String
    Public vDia As String, vMes As String, vAno As String, vConexao_Ativa As String
    Public vAutonumeracao_OC As String
    Public vVersao As String, vData As String '=> Versão do Sistema WinNET, Data Atual da Versão
    Public vCGC_EMITENTE As String
    Public vMODELO_MONTAGEM As String
    Public vAmbiente As String
    Public vTipo_Despesa As String
    Public vNA_VEZ As String
    Public vID_EMPRESA As String
    Public vId_Historico_Conta As String
    Public vDescricao_Historico As String
    Public vD_C As String
    Public vId_Conta_Contabil As String
    Public vDescricao_Conta_Contabil As String
    Public vLancar_Balancete As String
    Public Parametros As String
    Public App_Path As String
    Public Empresa As String
    Public UF As String '=> Estado da Empresa
    Public vSomar_Dias_Uteis_Corridos As String '=> Usado na rotina mod_somar_dias_corridos para verificar se é somente Dias Corridos
    ''' <summary>
    ''' As String applies to both names in the list, so both are Strings.
    ''' </summary>
    Public arquivo_xml_nfe_assinado, arquivo_xml_nfe As String '=> Pega o Caminho e Nome do Arquivo Assinado em caso do Arquivo ter sido enviado para SEFAZ e retornado como ERRADO no protocolo. É apagado antes da chamada da rotina para assinar o arquivo.
    Public Impostos As Double '=> Armazena o Total de Impostos aproximado para ser informado ao cliente no sistema na Tela de Vendas
    Public vContador As Integer
    Public vContador1 As Integer
    Public vTotal_Itens As Integer
    Public vQtde_Dias_Entrega As Integer
    Public vID_Interno As Integer
    ''' <summary>
    ''' In a VB.NET declaration list each As covers the names before it back to the previous As. So
    ''' vData_Vencimento and vData_Agora are Date, and vValor through vSoma_Total are Double.
    ''' </summary>
    Public vData_Vencimento, vData_Agora As Date, vValor, vValor_Custo, vValor_Parcelas, vSoma1, vSoma2, vSoma3, vSoma4, vSoma5, vSoma_Total As Double
    Public vPercentual_Comissao As Double, vAliquota_Simples As Double, vQtde_Itens As Double
    Public vValor_Icms_Simples As Double
    Public vIVA As Double
    Public vBase_ICMS As Double
    ''' <summary>
    ''' All five discounts are Double, not just vDesconto_05, by the same list rule.
    ''' </summary>
    Public vDesconto_01, vDesconto_02, vDesconto_03, vDesconto_04, vDesconto_05 As Double
    Public vQuantidade As Double
    Public vPreco As Double
    Public vNovo_Valor_Unitario As Double
    Public vNovo_Valor_Total As Double
    ''' <summary>
    ''' vId_Interno_Item is Double while vID_Interno is Integer, so assigning it to vID_Interno
    ''' rounds to the nearest even integer on ties. For example, 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public vId_Interno_Item As Double
    Public vValor_Vale_Parcial As Double
    Public vValor_Vale_Final As Double
    Public vTotal_Receber As Double
    Public vTotal_Pagar As Double
    Public vTotal_Receber_Anterior As Double
    Public vTotal_Pagar_Anterior As Double
    Public vValor_Unitario_Item As Double
    Public vMarkup As Double
    Public vValor_Promob As Double
    Public vMargem_Promob As Double
    Public vCusto_promob As Double
    Public vPercentual_Vale_Funcionario As Double
    Public vSalario_Usuario As Double
    Public vComplemento_Usuario As Double
    Public vSalario_Familia As Double
    Public vVale_Refeicao As Double
    Public vVale_Transporte As Double
    Public vVale_Combustivel As Double
    Public vPlano_Saude As Double
    Public vSeguro_Vida As Double
    Public vValor_Hora_Extra_50 As Double, vValor_Hora_Extra_100 As Double, vValor_Vale As Double
    Public vValor_Credito_Salario As Double
    Public vValor_Debito_Salario As Double
    Public vValor_Geral_Salario As Double
    Public vValor_Comissao As Double
    Public vCota_Venda As Double
    Public vValor_Para_Comissao As Double
    Public vVerificar_Montagem As String
    Public vId_Atendimento_Na_Venda As String
    Public vObrigatorio_Dados_Cliente As String
    Public vAgendamento_Obrigatorio As String
    ''' <summary>
    ''' Every name in this list, across the line continuation, is Integer. The _Real names below are
    ''' also Integer, and the _str names are String.
    ''' </summary>
    Public vEntrega_Inicial_Prev, vConferencia_Medida_Prev, vLiberacao_Financeira_Prev, vRevisao_Projeto_Prev, vImplantacao_Pedido_Prev,
                    vChegada_Mercadoria_Prev, vProgramacao_Entrega_Prev, vProgramacao_Montagem_Prev As Integer
    Public vConferencia_medida_Real, vLiberacao_Financeira_Real, vRevisao_Projeto_Real, vImplantacao_Projeto_Real, vChegada_Mercadoria_Real, vProgramacao_Entrega_Real, vProgramacao_Montagem_Real As Integer
    Public vEntrega_Inicial_str, vConferencia_Medida_str, vLiberacao_Financeira_str, vRevisao_Projeto_str, vImplantacao_Pedido_str,
           vChegada_Mercadoria_str, vProgramacao_Entrega_str, vProgramacao_Montagem_str As String
    Public vRevisao_Projeto_Acesso As String
    Public sValor As String

    Public vPesquisa3 As String

    'Dados para SMS
    Public vUsuarioSMS, vSenhaSMS, vTelefoneSMS, vInicio_Montagem_SMS, vTermino_Montagem_SMS, vEntrega_Mercadoria_SMS, vIdentificacao_Origem_SMS As String
    Public vDestino_1_SMS, vDestino_2_SMS, vVenda_SMS, vVenda_Cliente_SMS, vUsar_SMS As String

    'Usados pelas telas da versao 005
    Public TBX As New ADODB.Recordset, TBPesqX As New ADODB.Recordset, TBPesq1X As New ADODB.Recordset, TBProd As New ADODB.Recordset
    Public vNomeDoComputador, vNome_Usuario, vId_Empresa_Menu, vRazao_Empresa_Menu, vPesquisa4, vOnde_Vou, vArquivo, vCodEmpresaNF, vRazaoEmpresaNF, vHistorio_Parcelamento As String
    Public vSmtp_Empresa, vPorta, vE_Mail_de_Envio, vSenha_E_Mail, vReferencia_Obrigatoria, vData_Entrega_Automatica, vDias_Uteis_Corridos_Entrega, vProduto_Planejado As String
    Public vAgenda_Vendas, vTipo_Agenda, vSistema_Comissao_Montador, vAltera_Valor_Promob As String
    Public vHoraNormal, vHNDomingo, vHNSegunda, vHNTerca, vHNQuarta, vHNQuinta, vHNSexta, vHNSabado As String
    ''' <summary>
    ''' All ten names here are Integer, including vContador_Itens and vPrazo_Entrega_Futura, so the
    ''' hour and minute sums hold whole numbers only.
    ''' </summary>
    Public vHoraSomada, vHoraSomada1, vHoraSomada2, vMinutoSomado, vMinutoSomado1, vMinutoSomado2, vContador_Itens, vQtdeAmbienteSemValorPromob, vPrazo_Entrega_Futura, vAstec_C_Zero As Integer
    ''' <summary>
    ''' Every name on this line and the next four lines is Double.
    ''' </summary>
    Public vValor_Custo_Promob, xAliquota_ICMS, xFrete, xOutros, xMargem, xImposto, xComissao_Vendedor, xComissao_Indicador, xComissao_Montador As Double
    Public xValor_ICMS, xValor_Frete, xValor_Outros, xValor_Vendedor, xValor_Indicador, xValor_Montador As Double
    Public vValor_Aprox_Tributos, vAliq_Aprox_Tributos, vImposto_Federal, vImposto_Estadual, vCoeficienteLiquido As Double
    Public vValor1, vValor2, vValor3, vValor4, vValor5, vValor6 As Double
    Public vMedia_Consumo, vValor_Combustivel, vAditivo_Consumo, vMedida_DC, vMedida_FC As Double
End Module
