''' <summary>
''' A form for choosing a sale-id range and a client range and then opening the report form. On
''' load, both client combo boxes are filled with every client's razao_social, in name order. The
''' generate routine runs from the button or F4, and Escape closes the form. The routine pads the
''' ids to nine digits and opens the report form only when both client bounds are filled in. Leaving
''' an id box pads it as well.
''' </summary>
Public Class frm_rel_pos_venda

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()

    End Sub

    Private Sub frm_rel_pos_venda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()

        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()

        End If
    End Sub
 
    Private Sub frm_rel_pos_venda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Cliente()
    End Sub
  
    Private Sub Carregar_Cliente()

        TB = New ADODB.Recordset

        ' A client-side cursor makes RecordCount give the real row count, so the empty-table check
        ' below works.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient


        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While TB.EOF = False
                ' The same name goes into both combos, so either bound can be any client.
                cmb_cliente_inicial.Items.Add(TB.Fields("razao_social").Value)
                cmb_cliente_final.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()


    End Sub

    Private Sub Rotina_Gerar()
        ' Empty bounds become 000000000 and 999999999, which spans every nine-digit id.
        If txt_id_venda_inicial.Text = "" Then txt_id_venda_inicial.Text = "000000000"

        If txt_id_venda_final.Text = "" Then txt_id_venda_final.Text = "999999999"

        ' For example, "42" becomes "000000042". Text of nine or more characters is left
        ' unchanged.
        txt_id_venda_inicial.Text = txt_id_venda_inicial.Text.PadLeft(9, "0"c)
        txt_id_venda_final.Text = txt_id_venda_final.Text.PadLeft(9, "0"c)

        If cmb_cliente_inicial.Text <> "" Then
            If cmb_cliente_final.Text <> "" Then
                ' Closing the default instance first means Show opens a fresh report form instead
                ' of reusing the one already open.
                frm_rel_pos_venda_mostra.Close()
                frm_rel_pos_venda_mostra.Show()
            Else
                MsgBox("Informe o cliente final.", MsgBoxStyle.Information, "Informação.")
                cmb_cliente_final.Focus()
                Exit Sub
            End If
        Else
            MsgBox("Informe o cliente inicial.", MsgBoxStyle.Information, "Informação.")
            cmb_cliente_inicial.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub txt_id_venda_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda_inicial.LostFocus
        On Error Resume Next
        ' This repeats the padding from the generate routine as soon as the field loses focus.
        txt_id_venda_inicial.Text = txt_id_venda_inicial.Text.PadLeft(9, "0"c)

    End Sub

    Private Sub txt_id_venda_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda_final.LostFocus
        On Error Resume Next
        txt_id_venda_final.Text = txt_id_venda_final.Text.PadLeft(9, "0"c)

    End Sub
End Class
