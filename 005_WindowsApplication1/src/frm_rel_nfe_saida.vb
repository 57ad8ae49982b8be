''' <summary>
''' Prepares the output invoice report. At load it fills the start and end client lists with client
''' names in name order, and the CFOP list with the distinct CFOPs found on output invoices.
''' Generating then opens frm_rel_nfe_saida_mostra_1 inside frm_menu once both clients are chosen.
''' F4 or the button generate the report, Escape or the exit button close the form, and Enter moves
''' focus as Tab does.
''' </summary>
Public Class frm_rel_nfe_saida

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_nfe_saida_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_nfe_saida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter becomes Tab, so the form can be filled in from the keyboard.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_nfe_saida_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' There is no RecordCount test here; on an empty table EOF is already true and nothing is
        ' added.
        Do While Not TB.EOF
            cmb_cliente_inicial.Items.Add(TB.Fields("razao_social").Value)
            cmb_cliente_final.Items.Add(TB.Fields("razao_social").Value)
            TB.MoveNext()
        Loop
        TB.Close()
        ' An empty CFOP means all CFOPs in the viewer.
        cmb_cfop.Items.Add("")
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Distinct keeps each CFOP once, sorted, after the blank item added above.
        TB.Open("Select distinct cfop from nf_saida_a order by cfop", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TB.EOF
            cmb_cfop.Items.Add(TB.Fields("cfop").Value)
            TB.MoveNext()
        Loop
        TB.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()
        ' And evaluates both sides; if either client is empty, the message is shown and focus goes
        ' to the starting client.
        If cmb_cliente_inicial.Text <> "" And cmb_cliente_final.Text <> "" Then
            frm_rel_nfe_saida_mostra_1.MdiParent = frm_menu
            frm_rel_nfe_saida_mostra_1.Show()
        Else
            MsgBox("Informe o cliente inicial e o final.", MsgBoxStyle.Critical, "Erro.")
            cmb_cliente_inicial.Focus()
        End If
    End Sub
End Class
