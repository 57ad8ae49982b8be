' Lists atendimento records from an ADODB recordset in the dbg_atendimento grid, lets the user
' narrow them by client name and status, and passes the id of a double-clicked record back to
' another form. Load sizes the columns and calls Carregar_Grid, while bt_pesquisar calls
' Pesquisar_Atendimentos. Both reopen the shared TB recordset and walk it record by record,
' calling a row builder for each one. The row builder fills one grid row and, for status Aberto,
' adds to the shared vContador and vSoma_Total totals shown in the two labels. Carregar_Cores runs
' after the rows are added, because it colours whatever rows are in the grid.
Imports ADODB
Public Class frm_cad_atendimento_pesq

  ''' <summary>
  ''' Escape closes the form without choosing a record, so the calling form keeps its current value.
  ''' </summary>
  Private Sub frm_cad_atendimento_pesq_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.Escape Then
      Me.Close()
    End If
  End Sub

  ''' <summary>
  ''' Enter is turned into Tab so the user can move between fields with Enter; marking the key
  ''' handled keeps the Return character from reaching the focused control.
  ''' </summary>
  Private Sub frm_cad_atendimento_pesq_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    If e.KeyChar = Convert.ToChar(Keys.Return) Then
      e.Handled = True
      SendKeys.Send("{TAB}")
    End If
  End Sub

  Private Sub frm_cad_atendimento_pesq_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    dbg_atendimento.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

    ' Widths are set by position, so the grid needs at least eight designed columns in this order;
    ' Carrega_Linha also writes a ninth cell, at index 8.
    dbg_atendimento.Columns(0).Width = 55 ' codigo
    dbg_atendimento.Columns(1).Width = 80 ' vendedor
    dbg_atendimento.Columns(2).Width = 85 ' data_lancamento
    dbg_atendimento.Columns(3).Width = 290 ' cliente
    dbg_atendimento.Columns(4).Width = 110 ' telefone
    dbg_atendimento.Columns(5).Width = 90 ' vlr_invest
    dbg_atendimento.Columns(6).Width = 60 ' fechado
    dbg_atendimento.Columns(7).Width = 110 ' celular

    Carregar_Grid()

  End Sub

  Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
    Me.Close()

  End Sub

  ''' <summary>
  ''' Reloads every atendimento record; when vAtend_Venda is "Unico", only records whose id_usuario
  ''' equals vUsuario are shown. An open TB is closed before it is replaced, and the client-side
  ''' cursor gives a real RecordCount, so an empty table skips the loop.
  ''' </summary>
  Private Sub Carregar_Grid()
    dbg_atendimento.Rows.Clear()
    lbl_qtde_projetos_em_aberto.Text = "0,00"
    lbl_valores_projetos_em_aberto.Text = "0,00"

    If TB IsNot Nothing AndAlso TB.State <> ObjectStateEnum.adStateClosed Then TB.Close()
    TB = New Recordset
    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
    TB.Open("Select * from atendimento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    If TB.RecordCount > 0 Then
      TB.MoveFirst()
      Do While TB.EOF = False
        If vAtend_Venda = "Unico" Then
          If TB.Fields("id_usuario").Value = vUsuario Then
            Carrega_Linha()
          End If
        Else
          Carrega_Linha()
        End If


        TB.MoveNext()
      Loop

    End If


    Carregar_Cores()
  End Sub

  ''' <summary>
  ''' Builds one grid row from the current TB record without moving the cursor, so the caller's
  ''' MoveNext must follow. Under On Error Resume Next, a field that is missing or fails to format
  ''' leaves its cell empty and the row is still added; perspectiva_investimento 1500 shows as
  ''' 1500.00, and data_emissao is shown as day/month/year.
  ''' </summary>
  Private Sub Carrega_Linha()
    On Error Resume Next
    Dim x As New DataGridViewRow

    x.CreateCells(dbg_atendimento)
    x.Cells(0).Value = TB.Fields("id_atendimento").Value
    x.Cells(1).Value = TB.Fields("id_usuario").Value
    x.Cells(2).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
    x.Cells(3).Value = TB.Fields("nome_cliente").Value
    x.Cells(4).Value = TB.Fields("telefone_01").Value
    x.Cells(5).Value = Format(TB.Fields("perspectiva_investimento").Value, "####0.00")
    x.Cells(6).Value = TB.Fields("status").Value
    x.Cells(7).Value = TB.Fields("celular_01").Value
    x.Cells(8).Value = TB.Fields("interesse").Value

    'para em aberto
    If TB.Fields("status").Value = "Aberto" Then
      vContador = vContador + 1

      vSoma_Total = vSoma_Total + TB.Fields("perspectiva_investimento").Value
      lbl_qtde_projetos_em_aberto.Text = vContador
      lbl_valores_projetos_em_aberto.Text = (Format(vSoma_Total, "##0.00")).ToString
    End If

    dbg_atendimento.Rows.Add(x)

  End Sub

  ''' <summary>
  ''' Colours each row by the text in its fechado column, which Load labels as index 6, the cell
  ''' that receives status: Fechado is green, Aberto blue, Perdido red and Espera brown, and any
  ''' other text keeps the default colour.
  ''' </summary>
  Private Sub Carregar_Cores()
    For i As Integer = 0 To dbg_atendimento.RowCount - 1
      If dbg_atendimento.Rows(i).Cells("fechado").Value = "Fechado" Then
        dbg_atendimento.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Green

      ElseIf dbg_atendimento.Rows(i).Cells("fechado").Value = "Aberto" Then
        dbg_atendimento.Rows(i).DefaultCellStyle.ForeColor = Color.Blue

      ElseIf dbg_atendimento.Rows(i).Cells("fechado").Value = "Perdido" Then
        dbg_atendimento.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Red

      ElseIf dbg_atendimento.Rows(i).Cells("fechado").Value = "Espera" Then
        dbg_atendimento.Rows(i).DefaultCellStyle.ForeColor = System.Drawing.Color.Brown

      End If

    Next


  End Sub


  Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_pesquisa.LostFocus


  End Sub

  ''' <summary>
  ''' Escapes text for the SQL literals below by doubling each backslash and each single quote, so
  ''' O'Brien becomes O''Brien and stays inside its quotes.
  ''' </summary>
  Private Function Texto_Sql(ByVal valor As String) As String
    Return valor.Replace("\", "\\").Replace("'", "''")
  End Function

  ''' <summary>
  ''' Runs only when the search box has text; with an empty box, the grid and totals are left as
  ''' they are. Counters and labels are reset first, so the totals cover just the new result. Names
  ''' are matched with &gt;=, so a search for "Mar" returns every name that sorts at or after it,
  ''' such as Mar, Maria and Zeca, in name order.
  ''' </summary>
  Private Sub Pesquisar_Atendimentos()


    If txt_pesquisa.Text <> "" And cmb_status.Text = "" Then
      vContador = 0
      vSoma_Total = 0
      lbl_qtde_projetos_em_aberto.Text = "0,00"
      lbl_valores_projetos_em_aberto.Text = "0,00"
      dbg_atendimento.Rows.Clear()
      If TB IsNot Nothing AndAlso TB.State <> ObjectStateEnum.adStateClosed Then TB.Close()
      TB = New Recordset
      TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
      TB.Open("Select * from atendimento where nome_cliente >= '" & Texto_Sql(txt_pesquisa.Text) & "' order by nome_cliente", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      If TB.RecordCount > 0 Then
        TB.MoveFirst()
        Do While TB.EOF = False
          If vAtend_Venda = "Unico" Then
            If TB.Fields("id_usuario").Value = vUsuario Then
              Carrega_Linha_Pesquisa()
            End If

          Else
            Carrega_Linha_Pesquisa()
          End If


          TB.MoveNext()
        Loop

      End If


      Carregar_Cores()

    ElseIf txt_pesquisa.Text <> "" And cmb_status.Text <> "" Then
      vContador = 0
      vSoma_Total = 0
      lbl_qtde_projetos_em_aberto.Text = "0,00"
      lbl_valores_projetos_em_aberto.Text = "0,00"
      dbg_atendimento.Rows.Clear()
      If TB IsNot Nothing AndAlso TB.State <> ObjectStateEnum.adStateClosed Then TB.Close()
      TB = New Recordset
      TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
      TB.Open("Select * from atendimento where nome_cliente >= '" & Texto_Sql(txt_pesquisa.Text) & "' and status = '" & Texto_Sql(cmb_status.Text) & "' order by nome_cliente", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
      If TB.RecordCount > 0 Then
        TB.MoveFirst()
        Do While TB.EOF = False
          If vAtend_Venda = "Unico" Then
            If TB.Fields("id_usuario").Value = vUsuario Then
              Carrega_Linha_Pesquisa()
            End If
          Else
            Carrega_Linha_Pesquisa()
          End If

          TB.MoveNext()
        Loop
      End If


      Carregar_Cores()

    End If

    End Sub

  ''' <summary>
  ''' Same row building as Carrega_Linha, used for search results; a change to the grid columns
  ''' needs to be made in both methods.
  ''' </summary>
  Private Sub Carrega_Linha_Pesquisa()

    On Error Resume Next
    Dim x As New DataGridViewRow

    x.CreateCells(dbg_atendimento)
    x.Cells(0).Value = TB.Fields("id_atendimento").Value
    x.Cells(1).Value = TB.Fields("id_usuario").Value
    x.Cells(2).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
    x.Cells(3).Value = TB.Fields("nome_cliente").Value
    x.Cells(4).Value = TB.Fields("telefone_01").Value
    x.Cells(5).Value = Format(TB.Fields("perspectiva_investimento").Value, "####0.00")
    x.Cells(6).Value = TB.Fields("status").Value
    x.Cells(7).Value = TB.Fields("celular_01").Value
    x.Cells(8).Value = TB.Fields("interesse").Value

    'para em aberto
    If TB.Fields("status").Value = "Aberto" Then
      vContador = vContador + 1

      vSoma_Total = vSoma_Total + TB.Fields("perspectiva_investimento").Value
      lbl_qtde_projetos_em_aberto.Text = vContador
      lbl_valores_projetos_em_aberto.Text = (Format(vSoma_Total, "##0.00")).ToString
    End If

    dbg_atendimento.Rows.Add(x)

  End Sub

  ''' <summary>
  ''' Takes the id in column 0 of the current row and routes it by vNome_Formulario: frm_cad_vendas
  ''' and frm_cad_atendimento receive it in their id box, which gets focus after this form closes,
  ''' and frm_cad_cliente runs its import instead. Any other value, including empty, goes to
  ''' frm_cad_atendimento.
  ''' </summary>
  Private Sub dbg_atendimento_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_atendimento.CellMouseDoubleClick
    On Error Resume Next
    If dbg_atendimento.CurrentRow Is Nothing Then Exit Sub
    vPesquisa0 = dbg_atendimento.Item(0, dbg_atendimento.CurrentRow.Index).Value

    If vNome_Formulario = "frm_cad_vendas" Then
      frm_cad_vendas.txt_atendimento.Text = vPesquisa0
      Me.Close()
      frm_cad_vendas.txt_atendimento.Focus()
    ElseIf vNome_Formulario = "frm_cad_cliente" Then
      frm_cad_cliente.Importar_Cliente_Atendimento()
      Me.Close()
    Else
      frm_cad_atendimento.txt_id_atendimento.Text = vPesquisa0
      Me.Close()
      frm_cad_atendimento.txt_id_atendimento.Focus()
    End If
    ' Cleared so that the next use of this search goes to frm_cad_atendimento unless the caller
    ' sets the name again.
    vNome_Formulario = ""
  End Sub

  Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
    Pesquisar_Atendimentos()

  End Sub

End Class
