' Purchase order entry form. On load it fills the supplier, payment condition, payment form,
' product and cost center combos from the database, sizes the product grid and clears the header
' and item sections. Leaving a lookup combo runs a parameterized query by description and copies
' the matching id into its text box. The item quantity, unit value and IPI boxes filter keystrokes
' through SoNumeros, reformat to two decimals on leaving and then recompute through
' Calcular_Valor_Unitario. Every query reuses the shared TB recordset over Conexao and closes it
' before the next one opens.
Imports ADODB
Partial Public Class frm_cad_ordem_compra
    Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Maps function keys to form actions: F2 save, F3 delete, F4 search, F5 clear, F6 reprint, and
   ''' Escape closes the form.
   ''' </summary>
   Private Sub frm_cad_ordem_compra_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

    If e.KeyCode = Keys.F2 Then
      Rotina_Salvar()
    ElseIf e.KeyCode = Keys.F3 Then
      Rotina_Excluir()
    ElseIf e.KeyCode = Keys.F4 Then
      ' MdiParent is set before Show so the search form opens inside the menu window rather than
      ' as a separate top-level window.
      frm_pesq_ordem_compra.MdiParent = frm_menu
      frm_pesq_ordem_compra.Show()
    ElseIf e.KeyCode = Keys.F5 Then
      Rotina_Limpar()
    ElseIf e.KeyCode = Keys.F6 Then
      Call rotina_Reimprimir()
    ElseIf e.KeyCode = Keys.Escape Then
      Me.Close()

    End If

  End Sub
  Private Sub frm_cad_ordem_compra_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
    ' Convert.ToChar(Keys.Enter) is the carriage return character, so pressing Enter in any field
    ' is caught here.
    If e.KeyChar = Convert.ToChar(Keys.Enter) Then
      ' Marking the key handled stops the default Enter behaviour, and the Tab sent next moves
      ' focus to the next control in tab order.
      e.Handled = True
      SendKeys.Send("{TAB}")
    End If
  End Sub
  ''' <summary>
  ''' The combos are filled before the form is cleared. Configurar_Grid indexes columns 0 to 11, so
  ''' the grid must already have at least twelve columns when Load runs.
  ''' </summary>
  Private Sub frm_cad_ordem_compra_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    Carregar_Fornecedor()
    Carregar_Condicao_Pagamento()
    Carregar_Forma_Pagamento()
    Carregar_Produto()
    Carregar_Centro_Custo()
    Configurar_Grid()
    Limpar_Form_A()
    Limpar_Form_B()
  End Sub
  Private Sub Carregar_Centro_Custo()
    'CARREGAR O COMBO BOX CENTRO DE CUSTO
    TB = New Recordset
    ' A client-side cursor gives a real RecordCount. With a server cursor ADO can report -1, and
    ' the > 0 test below would then skip loading.
    TB.CursorLocation = CursorLocationEnum.adUseClient
    TB.Open("Select * from centro_custo order by descricao_ccusto", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    ' An empty table leaves the combo with no items at all.
    If TB.RecordCount > 0 Then
      TB.MoveFirst()
      While TB.EOF = False
        ' Unlike the other lookups, this list gets no blank first entry, so it cannot be cleared
        ' back to empty by choosing an item.
        cmb_ccusto.Items.Add(TB.Fields("descricao_ccusto").Value)
        TB.MoveNext()
      End While
    End If
    TB.Close()
  End Sub
  ''' <summary>
  ''' Resets the order header. The money totals are written as "0,00", a comma decimal matching the
  ''' culture that CDbl and ToString use in the LostFocus handlers.
  ''' </summary>
  Private Sub Limpar_Form_A()
    txt_id_ordem_compra.Text = ""
    txt_id_fornecedor.Text = ""
    cmb_fornecedor.Text = ""
    txt_id_cp.Text = ""
    cmb_cp.Text = ""
    txt_id_fp.Text = ""
    cmb_fp.Text = ""
    txt_observacao.Text = ""
    cmb_frete.Text = ""
    txt_contato.Text = ""
    txt_numero_pedido_fornecedor.Text = ""
    txt_subtotal.Text = "0,00"
    txt_valor_ipi_total.Text = "0,00"
    txt_valor_frete.Text = "0,00"
    txt_valor_total.Text = "0,00"
    cmb_contas_a_pagar.Text = ""
    txt_id_ccusto.Text = ""
    cmb_ccusto.Text = ""
    txt_id_venda.Text = ""
    txt_requisicao_compra.Text = ""
  End Sub
  ''' <summary>
  ''' Resets only the item entry fields, so the header and grid stay as they are between items.
  ''' </summary>
  Private Sub Limpar_Form_B()
    txt_id_produto.Text = ""
    cmb_descricao_produto.Text = ""
    txt_cod_um.Text = ""
    txt_quantidade_unitario.Text = "0,00"
    txt_valor_unitario.Text = "0,00"
    txt_valor_total_unitario.Text = "0,00"
    txt_percentual_ipi.Text = "0,00"
    txt_valor_ipi_unitario.Text = "0,00"
    txt_id_interno_venda.Text = ""
    txt_complemento_produto.Text = ""
  End Sub
  Private Sub Configurar_Grid()

    ' Alternating light gray rows make the wide item lines easier to follow across the grid.
    dbg_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

    'Estilo da Dbg_produto
    dbg_produto.Columns(0).Width = 35  'Id_prod
    dbg_produto.Columns(1).Width = 65  'cod interno
    dbg_produto.Columns(2).Width = 250  'descrição
    dbg_produto.Columns(3).Width = 40   'UM
    dbg_produto.Columns(4).Width = 45   'quantidade
    dbg_produto.Columns(5).Width = 70   'vlr_unit
    dbg_produto.Columns(6).Width = 70   'valor_total
    dbg_produto.Columns(7).Width = 45   'aliq ipi
    dbg_produto.Columns(8).Width = 70   'total_ipi
    dbg_produto.Columns(9).Width = 60   'id_int venda
    dbg_produto.Columns(10).Width = 60   'numero pedido forn
    dbg_produto.Columns(11).Width = 35  'excluir


  End Sub
  Private Sub Carregar_Produto()
    'CARREGAR O COMBO BOX PRODUTO
    TB = New Recordset
    TB.CursorLocation = CursorLocationEnum.adUseClient
    TB.Open("Select * from produto order by descricao", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    If TB.RecordCount > 0 Then
      ' The blank first entry lets the user pick nothing. No MoveFirst is needed because a freshly
      ' opened recordset already sits on its first row.
      cmb_descricao_produto.Items.Add("")
      While TB.EOF = False
        cmb_descricao_produto.Items.Add(TB.Fields("descricao").Value)
        TB.MoveNext()
      End While
    End If
    TB.Close()
  End Sub
  Private Sub Carregar_Forma_Pagamento()
    'CARREGAR O COMBO BOX FORMA DE pagamento
    TB = New Recordset
    TB.CursorLocation = CursorLocationEnum.adUseClient
    TB.Open("Select * from forma_pagamento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    If TB.RecordCount > 0 Then
      TB.MoveFirst()
      cmb_fp.Items.Add("")
      While TB.EOF = False
        cmb_fp.Items.Add(TB.Fields("descricao_fp").Value)
        TB.MoveNext()
      End While
    End If
    TB.Close()
  End Sub
  Private Sub Carregar_Condicao_Pagamento()
    'CARREGAR O COMBO BOX CONDICAO DE pagamento
    TB = New Recordset
    TB.CursorLocation = CursorLocationEnum.adUseClient
    TB.Open("Select * from condicao_pagamento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    If TB.RecordCount > 0 Then
      TB.MoveFirst()
      cmb_cp.Items.Add("")
      While TB.EOF = False
        cmb_cp.Items.Add(TB.Fields("descricao_cp").Value)
        TB.MoveNext()
      End While
    End If
    TB.Close()
  End Sub
  Private Sub Carregar_Fornecedor()
    'CARREGAR O COMBO BOX FORNECEDOR
    TB = New Recordset
    TB.CursorLocation = CursorLocationEnum.adUseClient
    TB.Open("Select * from fornecedor order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    If TB.RecordCount > 0 Then
      TB.MoveFirst()
      cmb_fornecedor.Items.Add("")
      While TB.EOF = False

        cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)

        TB.MoveNext()

      End While
    End If
    TB.Close()
  End Sub
  Private Sub cmb_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles cmb_fornecedor.LostFocus
    ' The id is cleared first, so an unknown or blank supplier name never keeps the previous
    ' supplier's id.
    txt_id_fornecedor.Text = ""
    If cmb_fornecedor.Text <> "" Then
      TB = New Recordset
      TB.CursorLocation = CursorLocationEnum.adUseClient
      Dim Cmd As New Command
      Cmd.ActiveConnection = Conexao
      Cmd.CommandText = "Select * from fornecedor where razao_social = ?"
      ' The parameter size is the text's own length, so any entry fits. With no match the id box
      ' is left empty, and with duplicate names the first row's id is taken.
      Cmd.Parameters.Append(Cmd.CreateParameter("razao_social", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(cmb_fornecedor.Text), cmb_fornecedor.Text))
      TB.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      If TB.RecordCount > 0 Then
        txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
      End If
      TB.Close()
    End If
  End Sub
  Private Sub cmb_cp_LostFocus(sender As Object, e As EventArgs) Handles cmb_cp.LostFocus
    ' Unlike the supplier lookup, this handler does not clear txt_id_cp. A blank or unmatched text
    ' leaves the last resolved id in place, and the same holds for the payment form and cost
    ' center lookups below.
    If cmb_cp.Text <> "" Then
      TB = New Recordset
      TB.CursorLocation = CursorLocationEnum.adUseClient
      Dim Cmd As New Command
      Cmd.ActiveConnection = Conexao
      Cmd.CommandText = "Select * from condicao_pagamento where descricao_cp = ?"
      Cmd.Parameters.Append(Cmd.CreateParameter("descricao_cp", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(cmb_cp.Text), cmb_cp.Text))
      TB.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      If TB.RecordCount > 0 Then
        txt_id_cp.Text = TB.Fields("id_cp").Value
      End If
      TB.Close()
    End If
  End Sub
  Private Sub cmb_fp_LostFocus(sender As Object, e As EventArgs) Handles cmb_fp.LostFocus
    If cmb_fp.Text <> "" Then
      TB = New Recordset
      TB.CursorLocation = CursorLocationEnum.adUseClient
      Dim Cmd As New Command
      Cmd.ActiveConnection = Conexao
      Cmd.CommandText = "Select * from forma_pagamento where descricao_fp = ?"
      Cmd.Parameters.Append(Cmd.CreateParameter("descricao_fp", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(cmb_fp.Text), cmb_fp.Text))
      TB.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      If TB.RecordCount > 0 Then
        txt_id_fp.Text = TB.Fields("id_fp").Value
      End If
      TB.Close()
    End If
  End Sub
  Private Sub cmb_ccusto_LostFocus(sender As Object, e As EventArgs) Handles cmb_ccusto.LostFocus
    If cmb_ccusto.Text <> "" Then
      TB = New Recordset
      TB.CursorLocation = CursorLocationEnum.adUseClient
      Dim Cmd As New Command
      Cmd.ActiveConnection = Conexao
      Cmd.CommandText = "Select * from centro_custo where descricao_ccusto = ?"
      Cmd.Parameters.Append(Cmd.CreateParameter("descricao_ccusto", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(cmb_ccusto.Text), cmb_ccusto.Text))
      TB.Open(Cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      If TB.RecordCount > 0 Then
        txt_id_ccusto.Text = TB.Fields("id_ccusto").Value
      End If
      TB.Close()
    End If
  End Sub

  Private Sub txt_quantidade_unitario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_quantidade_unitario.KeyPress
    ' SoNumeros returns 0 for a character it rejects. Marking the event handled then drops that
    ' keystroke.
    Dim KeyAscii As Short = Asc(e.KeyChar)
    KeyAscii = SoNumeros(KeyAscii)
    If KeyAscii = 0 Then
      e.Handled = True
    End If
  End Sub
  Private Sub txt_quantidade_unitario_LostFocus(sender As Object, e As EventArgs) Handles txt_quantidade_unitario.LostFocus
    If txt_quantidade_unitario.Text <> "" Then
      ' CDbl parses with the current culture, so with a comma decimal the entry "12,5" becomes
      ' 12.5.
      Dim Valor As Double = CDbl(txt_quantidade_unitario.Text)
      ' With the format "#0.00", 12.5 is shown as "12,50" and 0.5 as "0,50", because the 0 before
      ' the separator keeps one integer digit.
      txt_quantidade_unitario.Text = Valor.ToString("#0.00")
    Else
      ' An emptied box is reset to zero, so Calcular_Valor_Unitario always receives a number.
      txt_quantidade_unitario.Text = "0,00"
    End If
    ' The line total is recomputed after each edit to quantity, unit value or IPI percent, so the
    ' derived boxes follow whichever field changed last.
    Calcular_Valor_Unitario()
  End Sub
  Private Sub txt_valor_unitario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_unitario.KeyPress
    Dim KeyAscii As Short = Asc(e.KeyChar)
    ' Same keystroke filter as the quantity box.
    KeyAscii = SoNumeros(KeyAscii)
    If KeyAscii = 0 Then
      e.Handled = True
    End If
  End Sub
  Private Sub txt_valor_unitario_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_unitario.LostFocus
    If txt_valor_unitario.Text <> "" Then
      Dim Valor As Double = CDbl(txt_valor_unitario.Text)
      ' For example, an entry of "7" is redisplayed as "7,00".
      txt_valor_unitario.Text = Valor.ToString("#0.00")
    Else
      txt_valor_unitario.Text = "0,00"
    End If
    Calcular_Valor_Unitario()
  End Sub

  Private Sub txt_percentual_ipi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_percentual_ipi.KeyPress
    Dim KeyAscii As Short = Asc(e.KeyChar)
    ' Same keystroke filter as the quantity and unit value boxes.
    KeyAscii = SoNumeros(KeyAscii)
    If KeyAscii = 0 Then
      e.Handled = True
    End If
  End Sub
  Private Sub txt_percentual_ipi_LostFocus(sender As Object, e As EventArgs) Handles txt_percentual_ipi.LostFocus
    If txt_percentual_ipi.Text <> "" Then
      Dim Valor As Double = CDbl(txt_percentual_ipi.Text)
      ' The IPI percent is kept with two decimals, for example "5" becomes "5,00".
      txt_percentual_ipi.Text = Valor.ToString("#0.00")
    Else
      txt_percentual_ipi.Text = "0,00"
    End If
    ' Changing the IPI rate also triggers Calcular_Valor_Unitario, which recomputes the line
    ' values for the current item.
    Calcular_Valor_Unitario()
  End Sub

End Class
