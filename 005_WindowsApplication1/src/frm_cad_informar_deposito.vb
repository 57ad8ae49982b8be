''' <summary>
''' Assigns a stock item, identified by its internal id, to a storage depot, and lets the user
''' delete depots that hold no items. On load the depot combo is filled with descriptions from the
''' deposito table. Leaving the item-id box looks the item up in venda_b and shows its sale id, and
''' saving writes the chosen depot description onto that item. Every handler reuses the shared
''' recordset TB against Conexao, closing it first when it is open, and parameterised statements
''' come from Criar_Comando.
''' </summary>
Public Class frm_cad_informar_deposito
    Private Sub frm_cad_informar_deposito_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Deposito()
    End Sub
    Private Sub Carregar_Deposito()
        ' Closing an open TB first lets the same recordset be reopened, whichever handler used it
        ' last.
        If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
        TB = New ADODB.Recordset
        With TB
            ' A client-side cursor gives RecordCount a real count, which the RecordCount checks
            ' here rely on.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open("Select * from deposito", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    On Error Resume Next
                    cmb_deposito.Items.Add(TB.Fields("descricao_deposito").Value)
                    TB.MoveNext()
                Loop
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds a command with one varchar input parameter bound positionally to the single "?" in
    ''' sql. The size is the value's length but at least 1, so an empty value ("" has Len 0) is
    ''' still created with size 1.
    ''' </summary>
    Private Function Criar_Comando(ByVal sql As String, ByVal valor As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        cmd.Parameters.Append(cmd.CreateParameter("p1", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Return cmd
    End Function

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        vPesquisa0 = MsgBox("Deseja realmente excluir esse cadastro?", vbQuestion + vbYesNo, "Exclusão")
        If vPesquisa0 = vbYes Then
            If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open(Criar_Comando("Select * from venda_b where id_deposito = ?", cmb_deposito.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' Items in venda_b are matched on the depot's description text, so the depot is
                ' deleted only when no item is stored under it; otherwise the user is told why.
                If TB.RecordCount = 0 Then
                    Criar_Comando("delete from deposito where descricao_deposito = ?", cmb_deposito.Text).Execute()
                    ' Removing the entry and clearing the text keeps the combo in step with the
                    ' table without reloading it.
                    cmb_deposito.Items.Remove(cmb_deposito.Text)
                    cmb_deposito.Text = ""
                Else
                    MsgBox("Impossível excluir. Existem produtos lançados neste local de estocagem.", vbInformation, "Informação.")
                End If
            End With
        End If
    End Sub

    Private Sub txt_id_interno_produto_TextChanged(sender As Object, e As EventArgs) Handles txt_id_interno_produto.TextChanged

    End Sub

    Private Sub txt_id_interno_produto_LostFocus(sender As Object, e As EventArgs) Handles txt_id_interno_produto.LostFocus
        If txt_id_interno_produto.Text <> "" Then
            If TB IsNot Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open(Criar_Comando("Select * from venda_b where id_interno = ?", txt_id_interno_produto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' Only the first matching row's id_venda is shown. When nothing matches, the box
                ' is cleared and refocused so a valid id must be entered.
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    txt_id_venda.Text = TB.Fields("id_venda").Value
                Else
                    MsgBox("Registro não encontrado.", vbInformation, "Pesquisa.")
                    txt_id_interno_produto.Text = ""
                    txt_id_interno_produto.Focus()
                End If
            End With
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        If txt_id_interno_produto.Text <> "" Then
            If cmb_deposito.Text <> "" Then
                Dim vId As Integer
                If Not Integer.TryParse(txt_id_interno_produto.Text, vId) Then
                    MsgBox("Informe o id interno do produto.", vbInformation, "Falta dados.")
                    txt_id_interno_produto.Focus()
                    Exit Sub
                End If
                ' The depot is stored in id_deposito as its description text, and the item is
                ' reset to not delivered. Only a whole-number id reaches the update.
                Criar_Comando("update venda_b set id_deposito = ?, mercadoria_entregue = 'Nao' where id_interno = '" & vId & "'", cmb_deposito.Text).Execute()
                ' All three fields are cleared and focus returns to the id box, ready for the next
                ' item.
                txt_id_interno_produto.Text = ""
                txt_id_venda.Text = ""
                cmb_deposito.Text = ""
                txt_id_interno_produto.Focus()
            Else
                MsgBox("Informe o depósito.", vbInformation, "Falta dados.")
                cmb_deposito.Focus()
            End If
        Else
            MsgBox("Informe o id interno do produto.", vbInformation, "Falta dados.")
            txt_id_interno_produto.Focus()
        End If
    End Sub
End Class
