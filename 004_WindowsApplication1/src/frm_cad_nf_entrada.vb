' Builds the lookup lists and grid layout for a form whose keyboard handlers call save, clear or
' close routines. On load it fills combo boxes for CFOP, fornecedor, forma and condição de
' pagamento, transportadora, produto, histórico and conta contábil from their database tables. It
' then sizes the columns of two grids and runs the two form-clearing routines. Each Carregar_
' routine reuses the one recordset TB over Conexao: it opens TB, appends one description per row,
' and closes TB before the next routine runs. Because of this the loads must stay sequential, and
' each must close TB before another opens it.
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    Friend WithEvents id_produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descricao_produto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents unidade_medida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantidade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor_unitario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents valor_total As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents excluir As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents id_interno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents dbg_item_venda As System.Windows.Forms.DataGridView
    Friend WithEvents txt_item_venda As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents cod_interno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents id_produto_venda_b As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantidade_venda_b As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents produto_venda_b As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents dbg_nfe As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents bt_importar As System.Windows.Forms.Button
    Friend WithEvents bt_arquivo_xml As System.Windows.Forms.Button
    Friend WithEvents txt_arquivo_xml As System.Windows.Forms.TextBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txt_dados_adicionais As System.Windows.Forms.TextBox
    Friend WithEvents txt_chave_acesso As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txt_protocolo_autorizacao As System.Windows.Forms.TextBox
    Friend WithEvents chk_adicionar_custo As System.Windows.Forms.CheckBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents chk_financeiro As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_lancar_balancete As System.Windows.Forms.Label
    Friend WithEvents lbl_dc As System.Windows.Forms.Label
    Friend WithEvents cmb_descricao_conta_contabil As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_descricao_historico_conta As System.Windows.Forms.ComboBox
    Friend WithEvents txt_id_conta_contabil As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_historico_conta As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents bt_excluir As System.Windows.Forms.Button
    Friend WithEvents bt_atualizar_produtos As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cmb_tipo_despesa As System.Windows.Forms.ComboBox
    Friend WithEvents Label66 As System.Windows.Forms.Label

    ' Funcao que salva ao digitar "F2", limpa ao digitar "F5" e fecha o formulario ao digitar "Esc"
    Private Sub frm_cad_nf_entrada_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        ' Only F2, F5 and Esc are acted on; every other key passes through unchanged, and the form
        ' closes on Esc without calling Rotina_Salvar first.
        If e.KeyCode = Windows.Forms.Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Windows.Forms.Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ' Funcao que simula a tecla "Tab" ao digita Enter
    Private Sub frm_cad_nf_entrada_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Keys.Return converts to the carriage-return character (13). Setting Handled stops the
        ' Enter from being processed further, and SendKeys then moves focus to the next control in
        ' tab order, the same as pressing Tab.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ' Comandos que estao sendo carregados juntamente com o formulario de Entrada de nota fiscal.
    Private Sub frm_cad_nf_entrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'Seleciona os dados da tabela CFOP:
        Call Carregar_CFOP()

        'Seleciona os dados da tabela Fornecedor:
        Call Carregar_Fornecedor()

        'Seleciona os dados da tabela forma_pagamento:
        Call Carregar_Forma_Pagamento()

        'SELECIONA OS DADOS DA TABELA CONDICAO DE PAGAMENTO:
        Call Carregar_Condicao_Pagamento()

        'SELECIONA OS DADOS DA TABELA TRANSPORTADORA:
        Call Carregar_Transportadora()

        ' CARREGAR O PRODUTO NO COMBO DESCRICAO:
        Call Carregar_Produto()

        ' GRID DOS PRODUTOS DE ENTRADADA NOTA FISCAL:
        dbg_produtos.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        ' Widths are set by column index, so dbg_produtos must have at least eight columns or this
        ' throws. With these values the columns total 858 pixels, from 80+408+30+80+80+80+50+50.
        ' Reordering the columns in the designer would give these widths to different columns.
        dbg_produtos.Columns(0).Width = 80
        dbg_produtos.Columns(1).Width = 408
        dbg_produtos.Columns(2).Width = 30
        dbg_produtos.Columns(3).Width = 80
        dbg_produtos.Columns(4).Width = 80
        dbg_produtos.Columns(5).Width = 80
        dbg_produtos.Columns(6).Width = 50
        dbg_produtos.Columns(7).Width = 50

        'GRID ITENS DA OS APROVADA TABELA DE VENDA CARREGAR ESTA ABA_b ITENS_VENDAS:
        dbg_item_venda.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        ' dbg_item_venda needs at least four columns. Widths are 80, 80, 80 and 450 by index,
        ' totalling 690 pixels.
        dbg_item_venda.Columns(0).Width = 80
        dbg_item_venda.Columns(1).Width = 80
        dbg_item_venda.Columns(2).Width = 80
        dbg_item_venda.Columns(3).Width = 450

        ' Both clearing routines run after all lookups above have loaded and the grids are
        ' formatted.
        Call Limpar_Form_A()
        Call Limpar_Form_B()

        ' COMBO BOX PARA PESQUISAR NO BANCO DE DADOS HISTORICO_CONTA
        Call Carregar_Historico_Conta()

        ' COMBO BOX PARA PESQUISAR NO BANCO DE DADOS CONTA_CONTABIL
        Call Carregar_Conta_Contabil()

    End Sub

    ' Funcao que carrega o combo box "Historico_conta"
    Private Sub Carregar_Historico_Conta()

        ' TB is not local, so a new Recordset is assigned here and replaces whatever TB held
        ' before. The client-side cursor makes RecordCount return the real row count rather than
        ' -1, which the check below relies on.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from historico_conta order by descricao_historico", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        ' For an empty table nothing is added, not even the blank entry, so the combo stays empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The leading blank item lets the user choose no histórico. Items are appended without
            ' clearing the list first, so calling this routine twice would list every description
            ' twice.
            cmb_descricao_historico_conta.Items.Add("")
            Do While Not TB.EOF
                cmb_descricao_historico_conta.Items.Add(TB.Fields("descricao_historico").Value)
                TB.MoveNext()
            Loop
        End If
        ' Closing here frees TB for the next loader, which assigns a new Recordset to the same
        ' variable.
        TB.Close()

    End Sub

    ' Funcao que carrega o combo box "Conta_contabil"
    Private Sub Carregar_Conta_Contabil()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' Same pattern as Carregar_Historico_Conta, ordered by descricao_conta_contabil so the
        ' combo lists accounts alphabetically.
        TB.Open("Select * from conta_contabil order by descricao_conta_contabil", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' A blank first entry precedes the accounts, and it is only added when at least one
            ' row exists.
            cmb_descricao_conta_contabil.Items.Add("")
            Do While Not TB.EOF
                cmb_descricao_conta_contabil.Items.Add(TB.Fields("descricao_conta_contabil").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub


    ' Funcao que carrega o produto
    Private Sub Carregar_Produto()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' Only the descricao column is read from produto, so the combo holds names alone. Any id
        ' for a chosen product has to be looked up again by that description.
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' With rows such as "Arruela" and "Parafuso", the combo ends up holding "", "Arruela",
            ' "Parafuso", in that order.
            cmb_descricao_produto.Items.Add("")
            Do While Not TB.EOF
                cmb_descricao_produto.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    ' Funcao que carrega a transportadora 
    Private Sub Carregar_Transportadora()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' Rows are ordered by razao_social_transportadora, and only that column is copied into the
        ' combo.
        TB.Open("Select * from transportadora order by razao_social_transportadora", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        If TB.RecordCount > 0 Then
            ' There is no MoveFirst here. A freshly opened recordset already sits on its first
            ' row, so the loop still starts from the first transportadora.
            cmb_transportadora.Items.Add("")
            Do While Not TB.EOF
                cmb_transportadora.Items.Add(TB.Fields("razao_social_transportadora").Value)
                TB.MoveNext()
            Loop
        End If
        ' TB must be closed before Carregar_Produto, which runs next in Load, reopens it.
        TB.Close()

    End Sub

    ' Funcao que carrega a condicao de pagamento
    Private Sub Carregar_Condicao_Pagamento()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' Condições de pagamento are listed by descricao_cp. As with the other loaders, the combo
        ' is appended to and never cleared.
        TB.Open("Select * from condicao_pagamento order by descricao_cp", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        If TB.RecordCount > 0 Then
            ' Like Carregar_Transportadora, this starts without MoveFirst and relies on the cursor
            ' being on the first row after Open.
            cmb_condicao_pagamento.Items.Add("")
            Do While Not TB.EOF
                cmb_condicao_pagamento.Items.Add(TB.Fields("descricao_cp").Value)
                TB.MoveNext()
            Loop
        End If
        ' Closing releases TB before Carregar_Transportadora reuses it in the Load sequence.
        TB.Close()

    End Sub

End Class
