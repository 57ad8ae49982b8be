' Fills an invoice-entry form's lookup lists from the database on load, fills description and id
' fields when a lookup combo loses focus, and resets the form's fields. Every database read shares
' the form-level recordset TB and connection Conexao. Each routine creates TB, opens it, reads it
' and closes it before the next routine runs, so these routines must not be interleaved. Load
' fills the combos first, then reads the company tax settings, then calls
' Atualizar_Dados_Emitente. Undo and exclusion release sales by writing the marker '00000NFNE'
' into numero_nf, and the clearing routines reset fields to blank, "0" or "0,00".
Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    Private Sub frm_cad_nfe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' vAmbiente is set before any loader runs, so every routine called below sees "1".
        vAmbiente = "1"
        Carregar_Transportadora()
        Carregar_Condicao_Pagamento()
        Carregar_Forma_Pagamento()
        Carregar_Cfop()
        Carregar_Observacao()
        Carregar_Estado()
        Carregar_Configuracao_Empresa()
        Atualizar_Dados_Emitente()
        dbg_dividir_parcelamento.AlternatingRowsDefaultCellStyle.BackColor = Color.Yellow
        dbg_produto_nf.AlternatingRowsDefaultCellStyle.BackColor = Color.SteelBlue
        ' Setting these widths assumes the grid already has at least four columns at load time;
        ' Columns.Item(3) throws if it does not.
        dbg_produto_nf.Columns.Item(0).Width = 100
        dbg_produto_nf.Columns.Item(1).Width = 470
        dbg_produto_nf.Columns.Item(2).Width = 50
        dbg_produto_nf.Columns.Item(3).Width = 100
    End Sub


    ''' <summary>
    ''' Only the first empresa row is read. The rate is reset to 0 first, so a company whose
    ''' optante_simples is not exactly "Sim" keeps a zero rate. For example, "Sim" with
    ''' aliquota_icms 2.5 gives 2.5, and "Não" gives 0. If the table is empty, vOptante_Simples
    ''' keeps whatever value it had before.
    ''' </summary>
    Private Sub Carregar_Configuracao_Empresa()
        vAliquota_Simples = 0
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' A client-side cursor makes RecordCount an exact row count, so the zero test reliably
        ' detects an empty table.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vOptante_Simples = TB.Fields("optante_simples").Value
            If vOptante_Simples = "Sim" Then
                vAliquota_Simples = TB.Fields("aliquota_icms").Value
            End If
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Rows come back unsorted, in whatever order the database returns them. Like the other
    ''' Carregar_ routines, this one appends items without clearing the list first, so calling it
    ''' twice would duplicate the entries.
    ''' </summary>
    Private Sub Carregar_Observacao()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from observacao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_obs_nota.Items.Add(TB.Fields("descricao_observacao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' The ORDER BY on descricao_cp makes the combo list appear alphabetical.
    ''' </summary>
    Private Sub Carregar_Condicao_Pagamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from condicao_pagamento order by descricao_cp", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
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
            Do While Not TB.EOF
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
            Do While Not TB.EOF
                cmb_forma_pgto.Items.Add(TB.Fields("descricao_fp").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' The same codes go into both CFOP combos so they always offer identical choices. The matching
    ''' descriptions are filled only later, by the LostFocus handlers below.
    ''' </summary>
    Private Sub Carregar_Cfop()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cfop order by descricao_cfop", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_cfop.Items.Add(TB.Fields("id_cfop").Value)
                cmb_cfop_dados_gerais.Items.Add(TB.Fields("id_cfop").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_desfazer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_desfazer.Click
        Rotina_Desfazer()
    End Sub

    ''' <summary>
    ''' Unlike Rotina_Limpar, this routine also clears the emitter section. It first releases every
    ''' sale still marked with a zero invoice number in both sale tables.
    ''' </summary>
    Private Sub Rotina_Desfazer()

        ' Any failing statement below stops the routine and shows the error, so the form is only
        ' cleared once both updates have reached the database.
        On Error GoTo Erro_Desfazer
        ' The number is compared as the literal 000000000, so only rows whose numero_nf equals
        ' zero get the '00000NFNE' marker.
        sql = "update venda_a set numero_nf = '00000NFNE' where numero_nf = 000000000"
        Conexao.Execute(sql)

        sql = "update venda_b set numero_nf = '00000NFNE' where numero_nf = 000000000"
        Conexao.Execute(sql)

        Limpar_Dados_Cliente()
        Limpar_DAdos_Condicao_Pagamento()
        Limpar_Dados_Gerais()
        Limpar_Dados_Transportadora()
        Limpar_Formulario_Emitente()
        Exit Sub

' This label is reached only through On Error. It reports Err.Description, and the form fields
' stay as they were.
Erro_Desfazer:
        MsgBox("Não foi possível desfazer a emissão: " & Err.Description, MsgBoxStyle.Critical, "Erro.")

    End Sub

    ''' <summary>
    ''' This handler releases a single sale, and only in venda_a. It pads the id to nine digits, for
    ''' example "42" becomes "000000042", and writes the padded value back to the box. It then
    ''' doubles backslashes and single quotes before embedding the value in the SQL text. An empty
    ''' box changes nothing and moves focus back to the box.
    ''' </summary>
    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click

        If txt_id_venda.Text <> "" Then
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
            sql = "update venda_a set numero_nf = '00000NFNE' where id_venda = '" & Replace(Replace(txt_id_venda.Text, "\", "\\"), "'", "''") & "'"
            Conexao.Execute(sql)
        Else
            MsgBox("Informe o ID da venda que será retirada da emissão da NFe.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda.Focus()
        End If
    End Sub

    ''' <summary>
    ''' PadLeft only adds zeros and never truncates, so an entry longer than nine characters, such
    ''' as "1234567890", stays unchanged.
    ''' </summary>
    Private Sub txt_id_venda_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
        End If
    End Sub

    ''' <summary>
    ''' When no CFOP matches the typed code, txt_cfop keeps its previous description, because it is
    ''' written only on a hit.
    ''' </summary>
    Private Sub cmb_cfop_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_cfop.LostFocus
        If cmb_cfop.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cfop where id_cfop = '" & Replace(Replace(cmb_cfop.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_cfop.Text = TB.Fields("descricao_cfop").Value
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' This mirrors cmb_cfop_LostFocus for the general-data section. On a miss,
    ''' txt_cfop_dados_gerais likewise stays unchanged.
    ''' </summary>
    Private Sub cmb_cfop_dados_gerais_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_cfop_dados_gerais.LostFocus
        If cmb_cfop_dados_gerais.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cfop where id_cfop = '" & Replace(Replace(cmb_cfop_dados_gerais.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_cfop_dados_gerais.Text = TB.Fields("descricao_cfop").Value
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' The lookup runs in reverse here: it matches on the description and puts id_fp into
    ''' txt_forma_pgto. On a miss, the old id stays in the box.
    ''' </summary>
    Private Sub cmb_forma_pgto_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_forma_pgto.LostFocus
        If cmb_forma_pgto.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from forma_pagamento where descricao_fp = '" & Replace(Replace(cmb_forma_pgto.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_forma_pgto.Text = TB.Fields("id_fp").Value
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' This routine clears only the form fields and touches neither the database nor the emitter
    ''' section.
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

    ''' <summary>
    ''' The payment-term fields reset to "0" rather than "0,00", unlike the money fields.
    ''' </summary>
    Private Sub Limpar_DAdos_Condicao_Pagamento()
        txt_quantidade_parcelas.Text = "0"
        txt_acrescimo.Text = "0"
        txt_primeira_parcela.Text = "0"
        txt_intervalo.Text = "0"
        txt_qtde_vezes.Text = "0"
    End Sub

    ''' <summary>
    ''' Money fields reset to "0,00", written with a comma decimal separator. Text and code fields
    ''' reset to blank, and the three check boxes are cleared.
    ''' </summary>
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
        txt_modelo.Text = ""
        txt_serie_nfe.Text = ""
        cmb_forma_emissao.Text = ""
        cmb_finalidade.Text = ""
        txt_lote.Text = ""
        txt_chave.Text = ""
        txt_processo.Text = ""
        txt_protocolo.Text = ""
    End Sub

    ''' <summary>
    ''' Quantity and both weights reset to "0,00", and the remaining carrier fields reset to blank.
    ''' </summary>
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
        txt_quantidade.Text = "0,00"
        txt_especie.Text = ""
        txt_marca.Text = ""
        txt_n_carga.Text = ""
        txt_peso_bruto.Text = "0,00"
        txt_peso_liquido.Text = "0,00"
    End Sub
End Class
