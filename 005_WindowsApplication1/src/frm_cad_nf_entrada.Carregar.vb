' Loads the lookup lists for an incoming-invoice form and handles its keyboard shortcuts and field
' exits. On load, each Carregar_ routine in turn reuses the shared recordset TB over the shared
' connection Conexao, fills one combo box from one table and closes TB before the next routine
' opens it again, so these calls must run one after another. Key handlers send F2, F4 and F5 to
' the save, goods-received and clear routines, and F12 writes a supplier volume and name onto a
' sales row. When the supplier box loses focus, the supplier name is resolved to its id and
' checked against nf_compra_a for an invoice with the same number and supplier, so an existing
' invoice can be viewed instead of entered twice.
Imports ADODB
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    ' CONTROLAR TECLAS DO FORMULÁRIO
    Private Sub frm_cad_nf_entrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Each branch handles a single key, and keys not listed here fall through without any
        ' effect.
        If e.KeyCode = Windows.Forms.Keys.F2 Then 'CHAMADA DA TELA DE SALVAR DADOS
            Rotina_Salvar()
        ElseIf e.KeyCode = Windows.Forms.Keys.F4 Then
            Rotina_Mercadoria_Recebida()

        ElseIf e.KeyCode = Windows.Forms.Keys.F5 Then 'CHAMADA DA TELA DE LIMPAR CAMPOS
            Rotina_Limpar()
        ElseIf e.KeyCode = Windows.Forms.Keys.F12 Then
            ' Both the volume and the sales row id must be filled in. Text that is not numeric
            ' makes CDbl or CInt raise an exception before the command is built.
            If txt_vol_unitario.Text <> "" And txt_id_int_venda.Text <> "" Then
                ' The volume is parsed with the current culture and then written with
                ' InvariantCulture, so the SQL always uses a dot as the decimal separator. For
                ' example, "12,5" typed under a Brazilian locale becomes 12.5 and is written as
                ' '12.5'. The supplier name goes through the ? parameter rather than the string.
                sql = "update venda_b set volume_fornecedor = '" & CDbl(txt_vol_unitario.Text).ToString(System.Globalization.CultureInfo.InvariantCulture) & "',razao_social = ? where id_interno = '" & CInt(txt_id_int_venda.Text) & "'"
                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = Conexao
                cmd.CommandText = sql
                ' The declared size is the text length plus one, so it stays above zero even when
                ' the supplier box is empty.
                cmd.Parameters.Append(cmd.CreateParameter("razao_social", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(cmb_fornecedor.Text) + 1, cmb_fornecedor.Text))
                cmd.Execute()
                ' After the update the two inputs are cleared and focus returns to the volume box,
                ' ready for the next row.
                txt_vol_unitario.Text = ""
                txt_id_int_venda.Text = ""
                txt_vol_unitario.Focus()
            Else
                MsgBox("Dados incorretos. Verifique volume e ID Interno da venda.", MsgBoxStyle.Information, "Informação.")
                txt_vol_unitario.Focus()
            End If
        ElseIf e.KeyCode = Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub


    Private Sub frm_cad_nf_entrada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is marked as handled, which suppresses its default action, and is replaced by a
        ' Tab keystroke so that focus moves to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ' CARREGAMENTO DO FORMULÁRIO
    Private Sub frm_cad_nf_entrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clears the shared goods-received flag, so a new form never starts with a value left over
        ' from an earlier use.
        vMercadoriaRecebida = ""


        ' CARREGAR COMBO BOX
        Carregar_CFOP()
        ' Each loader replaces and closes the shared TB before it returns, which is why these
        ' calls can follow one another safely.
        Carregar_Fornecedor()
        Carregar_Forma_Pagamento()
        Carregar_Condicao_Pagamento()
        Carregar_Transportadora()
        Carregar_Produto()
        Carregar_Usuario()
        Carregar_Deposito()

        ' CONFIGURAR GRID
        dbg_produtos.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' The grids must already have at least eight and four columns here, otherwise the column
        ' index raises an exception.
        dbg_produtos.Columns(0).Width = 80
        dbg_produtos.Columns(1).Width = 408
        dbg_produtos.Columns(2).Width = 30
        dbg_produtos.Columns(3).Width = 80
        dbg_produtos.Columns(4).Width = 80
        dbg_produtos.Columns(5).Width = 80
        dbg_produtos.Columns(6).Width = 50
        dbg_produtos.Columns(7).Width = 50
        ' CONFIGURAR GRID
        dbg_item_venda.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_item_venda.Columns(0).Width = 80 ' valor do id_produto
        dbg_item_venda.Columns(1).Width = 80 'valor do fornecedor_do_produto
        dbg_item_venda.Columns(2).Width = 80 'valor do quantidade
        dbg_item_venda.Columns(3).Width = 665 'valor de desc_prod
        ' CONFIGURAR GRID
        dbg_vencimentos.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' LIMPAR CAMPOS FORMULÁRIO
        Limpar_Form_A()
        ' The clearing routines run after the combo boxes are filled and before the remaining
        ' three lists are loaded.
        Limpar_Form_B()

        ' CARREGAR ITENS NO FOR
        Carregar_Historico_Conta()
        Carregar_Conta_Contabil()
        Carregar_Tipos_de_Despesa()

    End Sub

    ''' <summary>
    ''' Fills the user box with the names of active users only, in name order.
    ''' </summary>
    Private Sub Carregar_Usuario()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' relies on.
        TB.Open("Select * from usuario order by nome", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                ' Once this line is reached, On Error Resume Next stays in force for the rest of
                ' the procedure, so an error while reading or adding a row moves on to the next
                ' statement.
                On Error Resume Next
                ' Convert.ToString turns a null value into an empty string, so a user whose flag
                ' is null is treated as inactive.
                If Convert.ToString(TB.Fields("funcionario_ativo").Value) = "Sim" Then
                    cmb_nome_usuario.Items.Add(TB.Fields("nome").Value)
                End If
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Lists every depot unordered and, unlike most of the loaders, adds no blank first entry.
    ''' </summary>
    Private Sub Carregar_Deposito()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from deposito", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                On Error Resume Next
                cmb_deposito.Items.Add(TB.Fields("descricao_deposito").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ' CARREGAR DESPESAS
    Private Sub Carregar_Tipos_de_Despesa()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from tipo_despesa order by tipo_despesa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                cmb_tipo_despesa.Items.Add(TB.Fields("tipo_despesa").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' The leading blank item lets the user leave the history unselected. It is added only when the
    ''' table has rows, so an empty table leaves the box empty.
    ''' </summary>
    Private Sub Carregar_Historico_Conta()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta order by descricao_historico", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_descricao_historico_conta.Items.Add("")
            While Not TB.EOF
                cmb_descricao_historico_conta.Items.Add(TB.Fields("descricao_historico").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Conta_Contabil()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_contabil order by descricao_conta_contabil", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_descricao_conta_contabil.Items.Add("")
            While Not TB.EOF
                cmb_descricao_conta_contabil.Items.Add(TB.Fields("descricao_conta_contabil").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ' CARREGAR PRODUTO
    Private Sub Carregar_Produto()
        ' Same pattern as the other loaders: a blank entry first, then the product descriptions in
        ' description order.
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_descricao_produto.Items.Add("")
            While Not TB.EOF
                cmb_descricao_produto.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ' CARREGAR TRANSPORTADORAS
    Private Sub Carregar_Transportadora()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from transportadora order by razao_social_transportadora", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_transportadora.Items.Add("")
            While Not TB.EOF
                cmb_transportadora.Items.Add(TB.Fields("razao_social_transportadora").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ' CARREGAR CONDIÇÕES DE PAGAMENTO
    Private Sub Carregar_Condicao_Pagamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from condicao_pagamento order by descricao_cp", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_condicao_pagamento.Items.Add("")
            While Not TB.EOF
                cmb_condicao_pagamento.Items.Add(TB.Fields("descricao_cp").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ' CARREGAR CFOP
    Private Sub Carregar_CFOP()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' The CFOP box lists the id_cfop values themselves, sorted by id.
        TB.Open("Select * from cfop order by id_cfop", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_cfop.Items.Add("")
            While Not TB.EOF
                cmb_cfop.Items.Add(TB.Fields("id_cfop").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ' CARREGAR FORNECEDOR DO COMBO BOX
    Private Sub Carregar_Fornecedor()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_fornecedor.Items.Add("")
            While Not TB.EOF
                cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ' CARREGAR FORMA PAGAMENTO
    Private Sub Carregar_Forma_Pagamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from forma_pagamento order by descricao_fp", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_forma_pagto.Items.Add("")
            While Not TB.EOF
                cmb_forma_pagto.Items.Add(TB.Fields("descricao_fp").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    ' FORMATAÇÃO DOS CAMPOS
    ' CONTROLE DE SAIDA DE CAMPOS
    Private Sub txt_n_nota_fiscal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_n_nota_fiscal.LostFocus
        ' Pads the invoice number on the left with zeros to nine characters, for example "123"
        ' becomes "000000123". Longer numbers are left unchanged, and an empty box stays empty.
        ' The padded text is the value the duplicate check sends as numero_nf.
        If txt_n_nota_fiscal.Text <> "" Then
            txt_n_nota_fiscal.Text = txt_n_nota_fiscal.Text.PadLeft(9, "0"c)
        End If
    End Sub
    ''' <summary>
    ''' Resolves the chosen supplier name to its id, then checks for an invoice already entered with
    ''' the same number and supplier.
    ''' </summary>
    Private Sub cmb_fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.LostFocus
        'CONSULTA SE JÁ EXISTE LANÇAMENTO COMA MESMA NF e FORNECEDOR
        If cmb_fornecedor.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from fornecedor where razao_social = ?"
            cmd.Parameters.Append(cmd.CreateParameter("razao_social", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(cmb_fornecedor.Text) + 1, cmb_fornecedor.Text))
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The lookup is an exact match on razao_social, and the first matching row
                ' supplies the id.
                txt_fornecedor.Text = TB.Fields("id_fornecedor").Value
            Else
                ' On no match, focus goes back to the supplier box and txt_fornecedor is emptied.
                txt_fornecedor.Text = ""
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                cmb_fornecedor.Focus()
            End If
            TB.Close()
        End If

        ' The duplicate check runs only when both the supplier id and the invoice number are
        ' known, so it repeats each time the box loses focus.
        If txt_fornecedor.Text <> "" And txt_n_nota_fiscal.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from nf_compra_a where numero_nf = ? and id_fornecedor = ?"
            cmd.Parameters.Append(cmd.CreateParameter("numero_nf", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(txt_n_nota_fiscal.Text) + 1, txt_n_nota_fiscal.Text))
            ' The supplier id is sent as text in a varchar parameter, just like the invoice
            ' number.
            cmd.Parameters.Append(cmd.CreateParameter("id_fornecedor", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(txt_fornecedor.Text) + 1, txt_fornecedor.Text))
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Keeps its own reference to this recordset, so the close at the end still reaches it
            ' even if the routines called below assign TB again.
            Dim rsNf As ADODB.Recordset = TB
            If TB.RecordCount > 0 Then
                vPergunta = MsgBox("Existe uma nota fiscal ja lançada para esse fornecedor. Deseja visualizar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Informação")
                ' A return value of 6 means the user chose Yes. The existing invoice and its
                ' products are then loaded into the form, and both save buttons are disabled so
                ' the invoice cannot be saved again.
                If vPergunta = 6 Then
                    atualizar_form_nf_compra_a()
                    Carregar_Grid_Produto()
                    bt_salvar.Enabled = False
                    Button1.Enabled = False
                End If
            Else
                ' Saving is enabled only when no matching invoice exists. If the user answers No
                ' above, the buttons stay as they were.
                bt_salvar.Enabled = True
                Button1.Enabled = True
            End If
            ' The State check skips Close when the recordset has already been closed.
            If rsNf.State = ObjectStateEnum.adStateOpen Then rsNf.Close()

        End If
    End Sub
End Class
