' Fills this NFe form's lookup lists from the database when it loads, fills in descriptions or
' codes when focus leaves a combo box, clears groups of fields, and flags sales rows so they are
' taken out of or put back from invoice emission. Every database read goes through the shared
' recordset TB: a routine creates a new TB, opens it either directly or through
' Abrir_TB_Parametro, reads it and closes it before the next routine runs. The routines must
' therefore run one after another, and none may reuse TB while it is open. Writes go through
' Executar_Sql_Parametro, which binds one text parameter into the statement held in sql.
Imports System.Data.OleDb
Imports SyroVo.infNFe
Imports TalroLio.Module1
Imports SyroVo
Imports SyroVo.StaticMembers
Imports SyroVo.ObjetosNfe.Led
Imports SyroVo.MetodosNfe
Imports System.Xml.Serialization
Imports System.Windows.Forms


Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_nfe_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Keys.Enter converts to the carriage-return character, so pressing Enter moves focus to
        ' the next control like Tab does. Setting Handled keeps the Enter key from being processed
        ' any further.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_nfe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The environment flag is set before any loader runs.
        vAmbiente = "1"
        ' Each loader below opens and closes TB in turn, so the order among them only decides
        ' which query runs first. The company configuration is read before
        ' Atualizar_Dados_Emitente is called.
        Carregar_Transportadora()
        Carregar_Condicao_Pagamento()
        Carregar_Forma_Pagamento()
        Carregar_Cfop()
        Carregar_Observacao()
        Carregar_Estado()
        Carregar_Configuracao_Empresa()
        Atualizar_Dados_Emitente()

        ' Shades every other row of the installment grid.
        dbg_dividir_parcelamento.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

    End Sub

    ''' <summary>
    ''' Opens the shared TB with a command that has a single "?" placeholder bound to valor as an
    ''' input varchar. The caller must create TB and set its cursor location first.
    ''' </summary>
    Private Sub Abrir_TB_Parametro(ByVal consulta As String, ByVal valor As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = consulta
        ' The declared size is the length of valor but never less than 1. For example, "" gets
        ' size 1 and "12" gets size 2.
        cmd.Parameters.Append(cmd.CreateParameter("p1", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Runs a statement that takes one parameter, bound the same way as in Abrir_TB_Parametro,
    ''' without returning rows.
    ''' </summary>
    Private Sub Executar_Sql_Parametro(ByVal comando As String, ByVal valor As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = comando
        cmd.Parameters.Append(cmd.CreateParameter("p1", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        cmd.Execute()
    End Sub

    Private Sub Carregar_Configuracao_Empresa()
        ' Resetting to 0 first means the rate stays 0 when the company is not found or is not an
        ' optante. vOptante_Simples, by contrast, keeps its earlier value when no row is found.
        vAliquota_Simples = 0

        TB = New ADODB.Recordset
        ' A client-side cursor gives an accurate RecordCount, which the check below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Abrir_TB_Parametro("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vOptante_Simples = TB.Fields("optante_simples").Value
            ' Only the exact text "Sim" loads the ICMS rate from the company row.
            If vOptante_Simples = "Sim" Then
                vAliquota_Simples = TB.Fields("aliquota_icms").Value
            End If
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' The query has no ORDER BY, so observations appear in whatever order the table returns them.
    ''' </summary>
    Private Sub Carregar_Observacao()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from observacao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The count check skips MoveFirst on an empty table, and the list is then left unchanged.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_obs_nota.Items.Add(TB.Fields("descricao_observacao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Items are appended without clearing the list first, so the list gains duplicates if this
    ''' runs again. The same is true of the other loaders.
    ''' </summary>
    Private Sub Carregar_Condicao_Pagamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from condicao_pagamento order by descricao_cp", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_cond_pgto.Items.Add(TB.Fields("descricao_cp").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Transportadora()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from transportadora order by razao_social_transportadora", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_transportadora.Items.Add(TB.Fields("razao_social_transportadora").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Forma_Pagamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from forma_pagamento order by descricao_fp", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_forma_pgto.Items.Add(TB.Fields("descricao_fp").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Cfop()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cfop order by descricao_cfop", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                ' Both CFOP combos get the same codes, ordered by description rather than by code.
                cmb_cfop.Items.Add(TB.Fields("id_cfop").Value)
                cmb_cfop_dados_gerais.Items.Add(TB.Fields("id_cfop").Value)

                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_desfazer_Click(sender As Object, e As EventArgs) Handles bt_desfazer.Click
        Rotina_Desfazer()
    End Sub

    Private Sub Rotina_Desfazer()
        ' A failure in the updates shows a message and leaves the form as it is; a failure in the
        ' clears is skipped, so later clears still run.
        On Error Resume Next
        ' Sales of this company that still carry the all-zero invoice number are moved to the
        ' "00000NFNE" marker. venda_a is updated first, and venda_b only if that update succeeded.
        sql = "update venda_a set numero_nf = '00000NFNE' where numero_nf = '000000000' and id_empresa = ?"
        Executar_Sql_Parametro(sql, frm_menu.TXT_ID_EMPRESA.Text)
        If Err.Number = 0 Then
            sql = "update venda_b set numero_nf = '00000NFNE' where numero_nf = '000000000' and id_empresa = ?"
            Executar_Sql_Parametro(sql, frm_menu.TXT_ID_EMPRESA.Text)
        End If
        ' Err still holds a failure from either update at this point, so one check covers both of
        ' them.
        If Err.Number <> 0 Then
            MsgBox("Não foi possível desfazer: " & Err.Description, MsgBoxStyle.Critical, "Erro.")
            Exit Sub
        End If
        ' The clears run only after both updates succeed.
        Limpar_Dados_Cliente()
        Limpar_DAdos_Condicao_Pagamento()
        Limpar_Dados_Gerais()
        Limpar_Dados_Transportadora()
        Limpar_Formulario_Emitente()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        If txt_id_venda.Text <> "" Then
            ' The ID is padded to nine digits before use, so "123" becomes "000000123". Only the
            ' matching venda_a row is marked "00000NFNE".
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)
            sql = "update venda_a set numero_nf = '00000NFNE' where id_venda = ?"
            Executar_Sql_Parametro(sql, txt_id_venda.Text)
        Else
            MsgBox("Informe o ID da venda que será retirada da emissão da NFe.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda.Focus()
        End If
    End Sub

    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus
        ' An empty field stays empty so the empty check in bt_excluir_Click still applies.
        If txt_id_venda.Text <> "" Then
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)
        End If
    End Sub

    Private Sub cmb_cfop_LostFocus(sender As Object, e As EventArgs) Handles cmb_cfop.LostFocus
        If cmb_cfop.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Looks up the code as typed. If no row matches, txt_cfop keeps its previous text.
            Abrir_TB_Parametro("Select * from cfop where id_cfop = ?", cmb_cfop.Text)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_cfop.Text = TB.Fields("descricao_cfop").Value
            End If
            TB.Close()

            ' Sets the entry/exit flag from the first digit of the code, e.g. "5102" or "6108"
            ' or "7101" give "1", and "1102" gives "0".
            If Mid(cmb_cfop.Text, 1, 1) = "5" Or Mid(cmb_cfop.Text, 1, 1) = "6" Or Mid(cmb_cfop.Text, 1, 1) = "7" Then
                txt_nf_entrada_saida.Text = "1"
            Else
                txt_nf_entrada_saida.Text = "0"
            End If
        End If

    End Sub


    Private Sub cmb_cfop_dados_gerais_LostFocus(sender As Object, e As EventArgs) Handles cmb_cfop_dados_gerais.LostFocus
        If cmb_cfop_dados_gerais.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Uses the same lookup as cmb_cfop, but fills only the description and does not set
            ' the entry/exit flag.
            Abrir_TB_Parametro("Select * from cfop where id_cfop = ?", cmb_cfop_dados_gerais.Text)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_cfop_dados_gerais.Text = TB.Fields("descricao_cfop").Value
            End If
            TB.Close()

        End If

    End Sub

    Private Sub cmb_forma_pgto_LostFocus(sender As Object, e As EventArgs) Handles cmb_forma_pgto.LostFocus
        If cmb_forma_pgto.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' This lookup runs the other way from the CFOP one: the selected description gives the
            ' payment method's id_fp.
            Abrir_TB_Parametro("Select * from forma_pagamento where descricao_fp = ?", cmb_forma_pgto.Text)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_forma_pgto.Text = TB.Fields("id_fp").Value
            End If
            TB.Close()
        End If

    End Sub

    ''' <summary>
    ''' Clears four field groups. Unlike Rotina_Desfazer, it does not clear the issuer fields and
    ''' does not touch the sales tables.
    ''' </summary>
    Private Sub Rotina_Limpar()
        Limpar_Dados_Gerais()
        Limpar_Dados_Transportadora()
        Limpar_DAdos_Condicao_Pagamento()
        Limpar_Dados_Cliente()
    End Sub

    Private Sub Limpar_Dados_Cliente()
        txt_cnpj_dados_cliente.Text = ""
        txt_endereco_dados_cliente.Text = ""
        txt_numero_dados_cliente.Text = ""
        txt_bairro_dados_cliente.Text = ""
        txt_cep_dados_cliente.Text = ""
        txt_municipio_dados_cliente.Text = ""
        txt_fone_fax_dados_cliente.Text = ""
        txt_uf_dados_cliente.Text = ""
        txt_pais.Text = ""
        txt_inscricao_dados_cliente.Text = ""
        txt_cod_mun_cliente.Text = ""
        txt_email_nfe.Text = ""
    End Sub

    Private Sub Limpar_DAdos_Condicao_Pagamento()
        ' The payment-condition fields are reset to "0" rather than emptied, so they always hold a
        ' number.
        txt_quantidade_parcelas.Text = "0"
        txt_acrescimo.Text = "0"
        txt_primeira_parcela.Text = "0"
        txt_intervalo.Text = "0"
        txt_qtde_vezes.Text = "0"
    End Sub
    Private Sub Limpar_Dados_Gerais()
        cmb_cfop.Text = ""
        txt_cfop.Text = ""
        txt_cfop_dados_gerais.Text = ""
        cmb_cfop_dados_gerais.Text = ""
        txt_cliente_codigo.Text = ""
        txt_cliente.Text = ""
        txt_forma_pgto.Text = ""
        cmb_forma_pgto.Text = ""
        txt_cond_pgto.Text = ""
        cmb_cond_pgto.Text = ""
        cmb_obs_nota.Text = ""
        txt_transportadora.Text = ""
        cmb_transportadora.Text = ""
        ' Money fields are reset to "0,00", which uses a comma as the decimal separator.
        txt_base_calc_icms.Text = "0,00"
        txt_vlr_icms.Text = "0,00"
        txt_base_calc_icms_subst.Text = "0,00"
        txt_vlr_icms_subst.Text = "0,00"
        txt_frete.Text = "0,00"
        txt_vlr_seguro.Text = "0,00"
        txt_outras_desp.Text = "0,00"
        txt_vlr_ipi.Text = "0,00"
        txt_vlr_total_prod.Text = "0,00"
        txt_vlr_total_nf.Text = "0,00"
        txt_numero_nf.Text = ""
        chk_complemento_icms.Checked = False
        chk_imprimir_somente_observacao.Checked = False
        chk_imprimir_classificacao_fiscal.Checked = False
        txt_nota_fiscal_referencia.Text = ""
        txt_lote.Text = ""
        txt_chave.Text = ""
        txt_processo.Text = ""
        txt_protocolo.Text = ""
        ' Emission type goes back to "1 - Saida" instead of being blanked.
        cmb_tipo_emissao.Text = "1 - Saida"
    End Sub

    Private Sub Limpar_Dados_Transportadora()
        cmb_frete_por_conta.Text = ""
        txt_placa_veiculo.Text = ""
        cmb_uf_placa_veiculo.Text = ""
        txt_cnpj.Text = ""
        txt_inscricao.Text = ""
        txt_endereco.Text = ""
        txt_complemento.Text = ""
        txt_municipio.Text = ""
        cmb_uf_municipio.Text = ""
        ' Quantity and weights reset to "0,00", the same format as the money fields.
        txt_quantidade.Text = "0,00"
        txt_especie.Text = ""
        txt_marca.Text = ""
        txt_n_carga.Text = ""
        txt_peso_bruto.Text = "0,00"
        txt_peso_liquido.Text = "0,00"
    End Sub

End Class
