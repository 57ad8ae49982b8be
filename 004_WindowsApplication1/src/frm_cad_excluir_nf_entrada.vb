''' <summary>
''' Deletes an incoming purchase invoice for a chosen supplier and reverses its stock effect. On
''' load the supplier combo is filled with names, and leaving the combo resolves the typed or picked
''' name to an id in txt_id_fornecedor. Rotina_Excluir needs that id and the invoice number. It
''' removes the payable titles and the invoice header, then walks the item lines to adjust stock and
''' write kardex rows, and finally deletes those item lines. F3 runs the deletion, F5 clears the
''' fields and Escape closes the form.
''' </summary>
Public Class frm_cad_excluir_nf_entrada

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_excluir_nf_entrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_excluir_nf_entrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Carregar_Fornecedor()
    End Sub

    ''' <summary>
    ''' The combo gets entries only when at least one supplier exists, and the names come out sorted
    ''' by razao_social.
    ''' </summary>
    Private Sub Carregar_Fornecedor()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' A blank first entry lets the user empty the selection, which
            ' cmb_fornecedor_LostFocus treats as clearing the id.
            cmb_fornecedor.Items.Add("")
            While Not TB.EOF
                cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Order matters here: the nf_compra_b lines are read and used for stock and kardex before they
    ''' are deleted at the end.
    ''' </summary>
    Private Sub Rotina_Excluir()
        If txt_id_fornecedor.Text = "" Then
            MsgBox("Escolha o fornecedor.", vbInformation, "Informação.")
            cmb_fornecedor.Focus()
            Exit Sub
        End If
        If txt_n_nota.Text = "" Then
            MsgBox("Escolha o numero da Nota Fiscal de Entrada.", vbInformation, "informação.")
            txt_n_nota.Focus()
            Exit Sub
        End If
        ' Pads the number to nine digits, so "123" becomes "000000123". This is the same form
        ' txt_n_nota_LostFocus gives, and every statement below uses it.
        txt_n_nota.Text = txt_n_nota.Text.PadLeft(9, "0"c)
        ' Payable titles are matched by using the invoice number as id_titulo together with the
        ' supplier id.
        sql = "delete from ct_pag where id_titulo = '" & Sql_Texto(txt_n_nota.Text) & "' and id_fornecedor = '" & Sql_Texto(txt_id_fornecedor.Text) & "'"
        Conexao.Execute(sql)
        sql = "delete from nf_compra_a where id_fornecedor = '" & Sql_Texto(txt_id_fornecedor.Text) & "' and numero_nf = '" & Sql_Texto(txt_n_nota.Text) & "'"
        Conexao.Execute(sql)
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from nf_compra_b where id_fornecedor = '" & Sql_Texto(txt_id_fornecedor.Text) & "' and numero_nf = '" & Sql_Texto(txt_n_nota.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                ' The checkbox picks which stock column is reduced: unchecked lowers estoque_b and
                ' checked lowers estoque_a.
                If chk_com_sem_nota.Checked = False Then
                    ' The comma is turned into a dot so a value such as "2,5" reaches SQL as
                    ' "2.5".
                    sql = "update produto set estoque_b = estoque_b - '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & Sql_Texto(TB.Fields("id_produto").Value) & "'"
                    Conexao.Execute(sql)
                Else
                    If chk_com_sem_nota.Checked = True Then
                        sql = "update produto set estoque_a = estoque_a - '" & Replace(TB.Fields("quantidade").Value, ",", ".") & "' where id_produto = '" & Sql_Texto(TB.Fields("id_produto").Value) & "'"
                        Conexao.Execute(sql)
                    End If
                End If

                ' Only while opening the product lookup are runtime errors skipped; later steps
                ' raise them.
                On Error Resume Next
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPesq.Open("Select * from produto where id_produto = '" & Sql_Texto(TB.Fields("id_produto").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                On Error GoTo 0
                ' A kardex row is written only when the product row is found.
                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    ' The product was read after the stock update, so a plus b is already the new
                    ' total. With a=10, b=8 and 3 removed from b, estoque_atual is 10+5=15 and
                    ' estoque_anterior is 15+3=18.
                    sql = "insert into kardex (id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento, descricao_movimento,valor) values (" _
                        & "'" & Sql_Texto(TB.Fields("id_produto").Value) & "','" & Sql_Texto(TB.Fields("descricao_produto").Value) & "','" & Sql_Texto(TB.Fields("unidade_medida").Value) & "','" & Replace(TB.Fields("quantidade").Value, ",", ".") & "', " _
                        & "'" & Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value + CDbl(TB.Fields("quantidade").Value), ",", ".") & "','" & Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value, ",", ".") & "', " _
                        & "'" & Format(Now, "yyyy/MM/dd") & "','" & Sql_Texto(TB.Fields("numero_nf").Value) & "','" & "EXNFENTR" & "','" & "Exclusão NF entrada" & "','" & Replace(TB.Fields("valor_unitario").Value, ",", ".") & "')"
                    Conexao.Execute(sql)
                End If
                TBPesq.Close()
                TB.MoveNext()
            End While
        End If
        TB.Close()
        ' The item lines are deleted only after the loop above has used them.
        sql = "delete from nf_compra_b where id_fornecedor = '" & Sql_Texto(txt_id_fornecedor.Text) & "' and numero_nf = '" & Sql_Texto(txt_n_nota.Text) & "'"
        Conexao.Execute(sql)

        ' Clears the supplier and number so another invoice can be entered, then focus goes back
        ' to the supplier.
        Call Rotina_Limpar()
        cmb_fornecedor.Focus()

    End Sub

    Private Sub Rotina_Limpar()
        txt_id_fornecedor.Text = ""
        cmb_fornecedor.Text = ""
        txt_n_nota.Text = ""
        cmb_fornecedor.Focus()
    End Sub

    ''' <summary>
    ''' The id lookup uses an exact match on razao_social, so a name that differs in any character
    ''' is reported as not found.
    ''' </summary>
    Private Sub cmb_fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.LostFocus
        If cmb_fornecedor.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from fornecedor where razao_social = '" & Sql_Texto(cmb_fornecedor.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The supplier id is set only here. If the name is not found, the id is
                ' cleared.
                txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
            Else
                txt_id_fornecedor.Text = ""
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                cmb_fornecedor.Focus()
            End If
            TB.Close()
        Else
            txt_id_fornecedor.Text = ""
        End If
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' The key is passed to SoNumeros, and a result of zero marks the key as handled, which keeps
    ''' it out of the box.
    ''' </summary>
    Private Sub txt_n_nota_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_n_nota.KeyPress
        Dim iTecla As Short
        iTecla = Asc(e.KeyChar)
        iTecla = SoNumeros(iTecla)
        If iTecla = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' An empty box is left empty, and any other value is left-padded with zeros to nine
    ''' characters.
    ''' </summary>
    Private Sub txt_n_nota_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_n_nota.LostFocus
        If txt_n_nota.Text <> "" Then
            txt_n_nota.Text = txt_n_nota.Text.PadLeft(9, "0"c)
        End If
    End Sub

    Private Sub txt_n_nota_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_n_nota.TextChanged

    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub

    ''' <summary>
    ''' Null or DBNull becomes an empty string. Otherwise backslashes are doubled first and then
    ''' single quotes, so d'agua becomes d''agua.
    ''' </summary>
    Private Function Sql_Texto(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function
End Class
