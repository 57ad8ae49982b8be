' Sets up a maximized data-entry form. On load it clears every order field, fills the client, UF
' and Montador combo boxes, styles the grids and reads modelo_venda from the empresa table. Escape
' closes the form, and Enter is turned into Tab so the user moves from field to field. The loaders
' here share the TB recordset over Conexao, each opening TB and closing it before the next one
' runs.
Imports System.Math
Imports System.Drawing.Printing
Imports ADODB

Partial Public Class frm_cad_astec
    Inherits System.Windows.Forms.Form

    Private Sub frm_cad_config_venda_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_config_venda_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            ' Marking the Enter key handled stops it from reaching the control, so only the Tab
            ' sent next takes effect and moves focus in tab order.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_config_venda_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        ' The form is cleared before the lists are loaded, so cmb_montador's text is already blank
        ' when its items are added.
        Call Limpar_Form_Os()

        Call Carregar_Cliente()

        Call Carregar_Uf()

        Call Carregar_Montador()

        dbg_produtos_comprados.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        dbg_compras_cliente.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' These columns must already exist when Load runs, otherwise the index throws.
        dbg_compras_cliente.Columns(0).Width = 100
        dbg_compras_cliente.Columns(1).Width = 105

        dbg_ordens_efetuadas.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        dbg_itens_nota_entrada.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_itens_nota_entrada.Columns(0).Width = 70
        dbg_itens_nota_entrada.Columns(1).Width = 70
        dbg_itens_nota_entrada.Columns(2).Width = 375
        dbg_itens_nota_entrada.Columns(3).Width = 70

        TB = New ADODB.Recordset
        With TB
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End With

        ' If the table is empty, TB stays at EOF and reading the field below raises an error.
        If TB.RecordCount > 0 Then TB.MoveFirst()

        ' This covers the rest of the sub, so an empty empresa table leaves vModelo_Venda
        ' unchanged instead of failing.
        On Error Resume Next

        vModelo_Venda = TB.Fields("modelo_venda").Value

        TB.Close()


    End Sub


    Private Sub Carregar_Montador()

        TB = New ADODB.Recordset
        With TB
            .CursorLocation = CursorLocationEnum.adUseClient
            .Open("Select * from usuario order by nome", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End With

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While TB.EOF = False

                ' If a row raises an error, execution skips to the next statement, so MoveNext
                ' still runs and the loop goes on.
                On Error Resume Next

                ' Convert.ToString turns a DBNull cargo into an empty string, so those rows fail
                ' the exact, case-sensitive "Montador" match.
                If Convert.ToString(TB.Fields("cargo_ocupacao").Value) = "Montador" AndAlso Not IsDBNull(TB.Fields("nome").Value) Then
                    cmb_montador.Items.Add(TB.Fields("nome").Value)
                End If
                TB.MoveNext()
            Loop
        End If

        TB.Close()


    End Sub

    Private Sub txt_valor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' SoNumeros returns 0 for a rejected key, and setting Handled then drops that character.
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub Limpar_Form_Os()
        txt_id_os.Text = ""
        cmb_modelo_os.Text = ""
        cmb_prioridade.Text = ""

        txt_usuario_os.Text = ""
        lbl_usuario_os.Text = ""
        txt_cliente_os.Text = ""
        cmb_cliente_os.Text = ""

        txt_endereco_os.Text = ""
        txt_numero_os.Text = ""
        txt_bairro_os.Text = ""
        txt_cidade_os.Text = ""
        cmb_uf_os.Text = ""

        txt_complemento.Text = ""
        txt_telefone_1_os.Text = ""
        txt_telefone_2_os.Text = ""
        txt_produto_os.Text = ""

        txt_defeito_os.Text = ""
        ' The value resets to zero with a comma as the decimal separator instead of being left
        ' blank.
        txt_valor_os.Text = "0,00"
        cmb_status_os.Text = ""
        txt_observacao_os.Text = ""

        cmb_ligar_antes_os.Text = ""
        cmb_preferencia_dia_os.Text = ""
        cmb_preferencia_hora_os.Text = ""
        txt_solicitado_por_os.Text = ""
        txt_endereco_entrega.Text = ""

        cmb_assistencia_na_garantia.Text = ""
        cmb_montador.Text = ""
        txt_data_emissao_venda.Text = ""

        opt_regulagem.Checked = False
        opt_marcenaria.Checked = False
        opt_acessorio.Checked = False
        opt_fabrica.Checked = False

        dbg_compras_cliente.Rows.Clear()
        dbg_itens_nota_entrada.Rows.Clear()

        pnl_tipo_finalizacao.Visible = False

        txt_id_os.Focus()

    End Sub


End Class
