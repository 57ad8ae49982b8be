''' <summary>
''' Records collection-call notes for a customer and shows that customer's open receivables and
''' earlier notes. On load, every customer name goes into cmb_id_cliente. When the combo loses
''' focus, Efetuar_Consulta finds the customer by name, fills the code and phone boxes, then reuses
''' the shared recordset TB for three more queries on the connection Conexao: the open balance, the
''' open titles and past notes. Saving, by F2 or the button, needs a code and a note. It inserts one
''' cobranca_cliente row and clears the form only on success.
''' </summary>
Public Class frm_cad_cobranca_cliente
    ''' <summary>
    ''' The shortcuts match the buttons: F2 does what bt_salvar does, F5 what bt_limpar does, and
    ''' Escape what bt_sair does.
    ''' </summary>
    Private Sub frm_cad_cobranca_cliente_KeyDown(sender As Object, e As KeyEventArgs) _
     Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Rotina_Salvar()
        ' The code is checked first, so when both boxes are empty only the customer message
        ' appears. Focus then goes to the combo because txt_codigo is filled from the combo
        ' lookup.
        If txt_codigo.Text <> "" Then
            If txt_observacao.Text <> "" Then
                ' Gravar_Bd handles its own errors and returns normally, so the form is cleared
                ' only when the insert succeeded.
                If Gravar_Bd() Then limpar_form()
            Else
                MsgBox("Informe observacao da cobrança.", vbCritical + vbOKOnly, "Erro.")
                txt_observacao.Focus()
            End If
        Else
            MsgBox("Informe o código do cliente.", vbCritical + vbOKOnly, "Erro.")
            cmb_id_cliente.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Builds a text command with one varchar input parameter per value, in order, so the values
    ''' bind to the ? placeholders by position. The size is the value's length but never below 1, so
    ''' a zero-length value still gets a valid size.
    ''' </summary>
    Private Function Comando_Sql(ByVal texto As String, ByVal ParamArray parametros() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        For Each parametro As String In parametros
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(parametro), 1), parametro))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Returns True only after Execute finishes. Any error jumps to Erro_Gravar, which shows two
    ''' message boxes, the second with the SQL text, and returns the default False. Every value is
    ''' sent as a string: data_cobranca is today and ligar_em is the picker date, both formatted
    ''' yyyy-MM-dd.
    ''' </summary>
    Private Function Gravar_Bd() As Boolean
        On Error GoTo Erro_Gravar
        sql = "insert into cobranca_cliente (id_cliente,data_cobranca,ligar_em,observacao) values (?, ?, ?, ?)"
        Debug.Print(sql)
        Comando_Sql(sql, txt_codigo.Text, Format(Now.Date, "yyyy-MM-dd"), Format(dt_voltar_ligar.Value, "yyyy-MM-dd"), txt_observacao.Text).Execute()
        Gravar_Bd = True
        On Error GoTo 0
        Exit Function
Erro_Gravar:
        MsgBox("Houve um problema na gravação do registro." & _
        "Copie a próxima tela e envie para suporte@suporte.example", vbCritical + vbOKOnly, "Erro.")
        MsgBox(sql)
    End Function

    Private Sub frm_cad_cobranca_cliente_KeyPress(sender As Object, e As KeyPressEventArgs) _
     Handles Me.KeyPress
        ' Enter is swallowed and turned into Tab, so it moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) _
         Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub cad_cobranca_cliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Cliente()
    End Sub

    Private Sub Rotina_Limpar()
        limpar_form()
        cmb_id_cliente.Focus()
    End Sub

    ''' <summary>
    ''' Clears the text boxes and both grids but leaves dt_voltar_ligar unchanged.
    ''' </summary>
    Private Sub limpar_form()
        txt_codigo.Text = ""
        cmb_id_cliente.Text = ""
        txt_telefones.Text = ""
        txt_valor_divida.Text = ""
        txt_observacao.Text = ""
        dbg_cobrancas.Rows.Clear()
        dbg_titulos.Rows.Clear()
        cmb_id_cliente.Focus()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The combo holds names only. The id is recovered later by matching razao_social in
    ''' Efetuar_Consulta. A client-side cursor makes RecordCount a real count.
    ''' </summary>
    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_id_cliente.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Runs whenever the combo loses focus. If several customers share a name, the first row's id
    ''' is used. The three queries after the lookup run even when the combo text is empty, using
    ''' whatever txt_codigo holds.
    ''' </summary>
    Sub Efetuar_Consulta() Handles cmb_id_cliente.LostFocus

        If cmb_id_cliente.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from cliente where razao_social = ?", cmb_id_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_codigo.Text = TB.Fields("id_cliente").Value
                txt_telefones.Text = TB.Fields("telefone_1").Value & " - " & TB.Fields("telefone_2").Value
            Else
                ' If no customer matches, the code is cleared, so the later queries search for an
                ' empty id.
                txt_codigo.Text = ""
                txt_telefones.Text = ""
            End If
            TB.Close()
        End If
        'Preencher Valor Divida
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando_Sql("select sum(valor_total) as saldo from ct_rec where id_cliente = ? and status = 'Aberto'", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The 0,00 default stays only when the next assignment raises, because that error is
        ' skipped.
        If txt_valor_divida.Text = "" Then
            txt_valor_divida.Text = "0,00"
        End If
        ' From here to the end of the method every runtime error is skipped, including errors in
        ' both grid loops.
        On Error Resume Next
        ' With a comma-decimal culture, a sum of 1234.5 shows as 1234,50.
        txt_valor_divida.Text = Format(TB.Fields("saldo").Value, "####0.00")
        TB.Close()
        'Preencher Titulos 
        dbg_titulos.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando_Sql("Select * from ct_rec where id_cliente = ? and status = 'Aberto'", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' No MoveFirst is needed because a freshly opened client cursor already sits on the
            ' first record. Each open title adds one row: title, installment, value and due date.
            Do While Not TB.EOF
                Dim dr As New DataGridViewRow()
                dr.CreateCells(dbg_titulos)
                dr.Cells(0).Value = TB.Fields("id_titulo").Value
                dr.Cells(1).Value = TB.Fields("id_parcela").Value
                dr.Cells(2).Value = Format(TB.Fields("valor_total").Value, "####0.00")
                dr.Cells(3).Value = Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")
                dbg_titulos.Rows.Add(dr)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        'Preencher Cobrancas efetuadas
        dbg_cobrancas.Rows.Clear()
        ' Widens the note column so longer observacao text is visible.
        dbg_cobrancas.Columns(1).Width = 350
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando_Sql("Select * from cobranca_cliente where id_cliente = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
                Dim dr As New DataGridViewRow()
                dr.CreateCells(dbg_cobrancas)
                dr.Cells(0).Value = Format(TB.Fields("data_cobranca").Value, "dd/MM/yyyy")
                dr.Cells(1).Value = TB.Fields("observacao").Value
                dbg_cobrancas.Rows.Add(dr)
                TB.MoveNext()
            Loop
        End If
        TB.Close()


    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Shared by txt_valor_divida and TextBox1. A zero result from SoNumeros blocks the key, and
    ''' any other value lets it through.
    ''' </summary>
    Private Sub txt_valor_divida_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_divida.KeyPress, TextBox1.KeyPress
        Dim flag As Short
        flag = Asc(e.KeyChar)
        flag = SoNumeros(flag)
        If flag = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    ''' <summary>
    ''' Attached to dbg_titulos despite its name. A cell in the column named vencimento turns red
    ''' when its dd/MM/yyyy text parses as a date before today. Parsing uses the current culture.
    ''' </summary>
    Private Sub dbg_cobrancas_CellFormatting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dbg_titulos.CellFormatting
        Select Case dbg_titulos.Columns(e.ColumnIndex).Name
            Case "vencimento"
                If IsDate(e.Value) AndAlso CDate(e.Value) < Now.Date Then
                    e.CellStyle.ForeColor = Color.Red
                End If
        End Select

    End Sub

    Private Sub cmb_id_cliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_id_cliente.SelectedIndexChanged, ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click

    End Sub
End Class
