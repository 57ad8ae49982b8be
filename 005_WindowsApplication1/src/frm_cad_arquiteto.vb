' Keeps rows of the arquiteto table up to date through a maximized Windows Forms screen. Typing a
' code and leaving the field loads that row into the controls and loads its follow-up notes from
' arquiteto_acompanha into the grid. Saving either inserts a new row under the next six-digit code
' or updates the existing row. All SQL is built by joining strings, with each text value passed
' through Texto_Sql and each code padded to six digits, so that lookups and the ordering used for
' new codes agree. The TB recordset is opened and closed in turn by the lookup, the save path and
' the note loader, and Atualizar_Form must run while TB is still open on the looked-up row.
Option Strict Off
Option Explicit On
Public Class frm_cad_arquiteto

    ''' <summary>
    ''' Function keys run the same Rotina_ procedures as the buttons: F2 saves, F3 deletes, F4 opens
    ''' search, F5 clears, F6 opens the report and Escape closes the form. A change to any routine
    ''' therefore affects both the key and the button path.
    ''' </summary>
    Private Sub frm_cad_arquiteto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            ' Setting MdiParent before Show opens the search form as a child of frm_menu, the same
            ' way bt_pesquisar_Click does.
            frm_pesq_arquiteto.MdiParent = frm_menu
            frm_pesq_arquiteto.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.F6 Then
            frm_rel_arquiteto.Show()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_arquiteto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is turned into a Tab keystroke so data entry moves from field to field. Marking
        ' the event handled keeps the control from also processing the Enter character itself.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Doubles each backslash and each single quote so a value can sit inside the single-quoted SQL
    ''' literals built in this form. For example, O'Neil becomes O''Neil and C:\x becomes C:\\x.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub txt_codigo_LostFocus(sender As Object, e As EventArgs) Handles txt_codigo.LostFocus
        ' An empty code is ignored, so leaving the field blank neither searches nor clears the
        ' form.
        If txt_codigo.Text <> "" Then
            ' Codes are kept as six digits with leading zeros, so typing 42 becomes 000042 before
            ' the lookup. Codes generated in Rotina_Salvar use the same padding.
            txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            ' A client-side cursor gives a real RecordCount; with a server-side cursor ADO can
            ' report -1, and the count test below would not work.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from arquiteto where id_arquiteto = '" & Texto_Sql(txt_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' On a match, Atualizar_Form reads the still-open TB, and only then is TB closed,
            ' because Carregar_Contatos_do_Arquiteto replaces TB with its own recordset. With no
            ' match, the form is wiped, including the code just typed, and focus returns to the
            ' code field.
            If TB.RecordCount > 0 Then
                Call Atualizar_Form()
                TB.Close()
                Call Carregar_Contatos_do_Arquiteto()
            Else
                TB.Close()
                Call limpar_form()
                txt_codigo.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Empties every input, sets the commission to the text 0,00 and removes all note rows from the
    ''' grid. dt_data only gets a one-space CustomFormat and its Value stays as it was, so a later
    ''' save still writes whatever date the picker holds.
    ''' </summary>
    Private Sub limpar_form()
        '--LIMpar o formulario
        txt_codigo.Text = ""
        txt_nome.Text = ""
        txt_endereco.Text = ""
        txt_bairro.Text = ""
        txt_cidade.Text = ""
        txt_cep.Text = ""
        txt_uf.Text = ""
        txt_complemento.Text = ""
        txt_telefone.Text = ""
        txt_celular.Text = ""
        txt_email.Text = ""
        txt_comissao.Text = "0,00"
        dt_data.CustomFormat = " "
        txt_empresa_arquiteto.Text = ""
        txt_endereco_empresa_arquiteto.Text = ""
        txt_bairro_empresa_arquiteto.Text = ""
        txt_cidade_empresa_arquiteto.Text = ""
        txt_uf_empresa_arquiteto.Text = ""
        txt_telefone_empresa_arquiteto.Text = ""
        txt_e_mail_empresa_arquiteto.Text = ""
        txt_cargo_na_empresa_arquiteto.Text = ""
        txt_cpf_arquiteto.Text = ""
        txt_observacao_arquiteto.Text = ""
        cmb_tipo_trabalho.Text = ""
        txt_facebook.Text = ""
        txt_instagram.Text = ""
        cmb_tipo_parceria.Text = ""
        txt_conjuge.Text = ""
        cmb_tipo_profissional.Text = ""
        txt_contato.Text = ""
        txt_site.Text = ""
        cmb_tipo_comissao.Text = ""
        txt_frequenta.Text = ""
        txt_o_que_faz.Text = ""
        txt_relevante_1.Text = ""
        txt_relevante_2.Text = ""
        cmb_classe.Text = ""
        txt_parceiros.Text = ""
        dbg_pesquisa.Rows.Clear()
        cmb_status_arquiteto.Text = ""
        txt_descricao_tipo_parceria.Text = ""
    End Sub

    Private Sub Atualizar_Form()
        ' Each failing assignment is skipped, so after the form is cleared a null column leaves
        ' that control empty while the remaining fields still load.
        On Error Resume Next
        limpar_form()
        ' The code is filled in first because the TBPesq query below builds its WHERE clause from
        ' txt_codigo.
        txt_codigo.Text = TB.Fields("id_arquiteto").Value
        ' A second recordset opens the same row by code, and its loop sets txt_nome from each
        ' matching row. The assignments from TB further down then set txt_nome again.
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open("Select * from arquiteto where id_arquiteto = '" & Texto_Sql(txt_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            Do While Not TBPesq.EOF

                txt_nome.Text = TBPesq.Fields("nome").Value

                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()

        txt_codigo.Text = TB.Fields("id_arquiteto").Value
        txt_nome.Text = TB.Fields("nome").Value
        txt_endereco.Text = TB.Fields("endereco").Value
        txt_bairro.Text = TB.Fields("bairro").Value
        txt_cidade.Text = TB.Fields("cidade").Value
        txt_cep.Text = TB.Fields("cep").Value
        txt_uf.Text = TB.Fields("uf").Value
        txt_complemento.Text = TB.Fields("complemento").Value
        txt_telefone.Text = TB.Fields("telefone").Value
        txt_celular.Text = TB.Fields("celular").Value
        txt_email.Text = TB.Fields("e_mail").Value
        ' Shows the commission with two decimals. For example, 7.5 shows as 7.50, or as 7,50 where
        ' the culture uses a decimal comma.
        txt_comissao.Text = Format(TB.Fields("comissao").Value, "####0.00")
        ' If the column is null, the assignment to the picker fails and is skipped, so the picker
        ' keeps the date it already held.
        dt_data.Value = TB.Fields("data_nascimento").Value

        txt_empresa_arquiteto.Text = TB.Fields("empresa_arquiteto").Value
        txt_endereco_empresa_arquiteto.Text = TB.Fields("endereco_empresa_arquiteto").Value
        txt_bairro_empresa_arquiteto.Text = TB.Fields("bairro_empresa_arquiteto").Value
        txt_cidade_empresa_arquiteto.Text = TB.Fields("cidade_empresa_arquiteto").Value
        txt_uf_empresa_arquiteto.Text = TB.Fields("uf_empresa_arquiteto").Value
        txt_telefone_empresa_arquiteto.Text = TB.Fields("telefone_empresa_arquiteto").Value
        txt_e_mail_empresa_arquiteto.Text = TB.Fields("e_mail_empresa_arquiteto").Value
        txt_cargo_na_empresa_arquiteto.Text = TB.Fields("cargo_na_empresa_arquiteto").Value
        txt_cpf_arquiteto.Text = TB.Fields("cpf").Value
        txt_observacao_arquiteto.Text = TB.Fields("observacao").Value
        cmb_tipo_trabalho.Text = TB.Fields("tipo_trabalho").Value
        txt_facebook.Text = TB.Fields("facebook").Value
        txt_instagram.Text = TB.Fields("instagram").Value
        cmb_tipo_parceria.Text = TB.Fields("tipo_parceria").Value
        txt_conjuge.Text = TB.Fields("conjuge").Value
        cmb_tipo_profissional.Text = TB.Fields("tipo_profissional").Value
        txt_contato.Text = TB.Fields("contato").Value
        txt_site.Text = TB.Fields("site").Value
        cmb_tipo_comissao.Text = TB.Fields("tipo_comissao").Value
        txt_parceiros.Text = TB.Fields("parceiros").Value
        txt_frequenta.Text = TB.Fields("frequenta").Value
        txt_o_que_faz.Text = TB.Fields("o_que_faz").Value
        txt_relevante_1.Text = TB.Fields("relevante_1").Value
        txt_relevante_2.Text = TB.Fields("relevante_2").Value
        cmb_classe.Text = TB.Fields("classe").Value
        cmb_status_arquiteto.Text = TB.Fields("status_arquiteto").Value
        txt_descricao_tipo_parceria.Text = TB.Fields("descricao_tipo_parceria").Value

    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Clears the form and puts focus on the code field, ready for the next lookup.
    ''' </summary>
    Private Sub Rotina_Limpar()
        limpar_form()
        txt_codigo.Focus()
        txt_comissao.Text = "0,00"
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    ''' <summary>
    ''' Saving requires a name. A blank code means insert under a generated code. A filled code
    ''' updates that row only if it exists, so a typed code with no matching row saves nothing.
    ''' Either way the code is then copied to vPesquisa0 and the form is cleared.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If txt_nome.Text <> "" Then

            '---- valida o codigo -----
            If txt_codigo.Text = "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Ordering by code and taking the last row yields the highest code because all
                ' codes are padded to six digits, which makes string order match numeric order.
                TB.Open("Select * from arquiteto order by id_arquiteto", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then
                    TB.MoveLast()
                    ' With Option Strict Off the stored code is converted to a number before
                    ' adding 1. For example, 000041 gives 42, which is padded back to 000042. An
                    ' empty table starts at 000001.
                    txt_codigo.Text = TB.Fields("id_arquiteto").Value + 1
                    txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")
                Else
                    txt_codigo.Text = "000001"
                End If
                TB.Close()
                ' TB is closed before this call; Rotina_Gravar builds its insert from the controls
                ' alone.
                Rotina_Gravar()
            Else
                txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from arquiteto where id_arquiteto = '" & Texto_Sql(txt_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' Rotina_Alterar runs while TB is still open, but it reads only the controls, not
                ' TB.
                If TB.RecordCount > 0 Then
                    Rotina_Alterar()
                End If
                TB.Close()
            End If
            ' The saved code is kept in vPesquisa0 before limpar_form erases txt_codigo.
            vPesquisa0 = txt_codigo.Text
            limpar_form()

            txt_codigo.Focus()
        Else
            MsgBox("Informe o nome do arquiteto.", MsgBoxStyle.Information, "Informação.")
            txt_nome.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Builds a single INSERT whose 40 column names match the 40 values one for one, in the same
    ''' order. Adding a column means adding it at the same position in both lists.
    ''' </summary>
    Private Sub Rotina_Gravar()

        ' The commission has its comma replaced by a point, so 3,50 is sent as '3.50'. The birth
        ' date is always written as yyyy-MM-dd, whatever the display format.
        sql = "insert into arquiteto (id_arquiteto,nome,endereco,bairro,cidade,cep,uf,complemento,telefone,celular,e_mail,comissao,data_nascimento, empresa_arquiteto,endereco_empresa_arquiteto,bairro_empresa_arquiteto,cidade_empresa_arquiteto,uf_empresa_arquiteto,telefone_empresa_arquiteto, e_mail_empresa_arquiteto,cargo_na_empresa_arquiteto,cpf,observacao,tipo_trabalho,facebook,instagram,tipo_parceria,conjuge,tipo_profissional, contato,site,tipo_comissao,parceiros,frequenta,o_que_faz,relevante_1,relevante_2,classe,status_arquiteto,descricao_tipo_parceria) values (" & _
        "'" & Texto_Sql(txt_codigo.Text) & "'," & _
        "'" & Texto_Sql(txt_nome.Text) & "'," & _
        "'" & Texto_Sql(txt_endereco.Text) & "'," & _
        "'" & Texto_Sql(txt_bairro.Text) & "'," & _
        "'" & Texto_Sql(txt_cidade.Text) & "'," & _
        "'" & Texto_Sql(txt_cep.Text) & "'," & _
        "'" & Texto_Sql(txt_uf.Text) & "'," & _
        "'" & Texto_Sql(txt_complemento.Text) & "'," & _
        "'" & Texto_Sql(txt_telefone.Text) & "'," & _
        "'" & Texto_Sql(txt_celular.Text) & "'," & _
        "'" & Texto_Sql(txt_email.Text) & "'," & _
        "'" & Texto_Sql(Replace$(txt_comissao.Text, ",", ".")) & "'," & _
        "'" & Format(dt_data.Value, "yyyy-MM-dd") & "'," & _
        "'" & Texto_Sql(txt_empresa_arquiteto.Text) & "'," & _
        "'" & Texto_Sql(txt_endereco_empresa_arquiteto.Text) & "'," & _
        "'" & Texto_Sql(txt_bairro_empresa_arquiteto.Text) & "'," & _
        "'" & Texto_Sql(txt_cidade_empresa_arquiteto.Text) & "'," & _
        "'" & Texto_Sql(txt_uf_empresa_arquiteto.Text) & "'," & _
        "'" & Texto_Sql(txt_telefone_empresa_arquiteto.Text) & "'," & _
        "'" & Texto_Sql(txt_e_mail_empresa_arquiteto.Text) & "'," & _
        "'" & Texto_Sql(txt_cargo_na_empresa_arquiteto.Text) & "'," & _
        "'" & Texto_Sql(txt_cpf_arquiteto.Text) & "'," & _
        "'" & Texto_Sql(txt_observacao_arquiteto.Text) & "'," & _
        "'" & Texto_Sql(cmb_tipo_trabalho.Text) & "'," & _
        "'" & Texto_Sql(txt_facebook.Text) & "'," & _
        "'" & Texto_Sql(txt_instagram.Text) & "'," & _
        "'" & Texto_Sql(cmb_tipo_parceria.Text) & "'," & _
        "'" & Texto_Sql(txt_conjuge.Text) & "'," & _
        "'" & Texto_Sql(cmb_tipo_profissional.Text) & "'," & _
        "'" & Texto_Sql(txt_contato.Text) & "'," & _
        "'" & Texto_Sql(txt_site.Text) & "'," & _
        "'" & Texto_Sql(cmb_tipo_comissao.Text) & "'," & _
        "'" & Texto_Sql(txt_parceiros.Text) & "'," & _
        "'" & Texto_Sql(txt_frequenta.Text) & "'," & _
        "'" & Texto_Sql(txt_o_que_faz.Text) & "'," & _
        "'" & Texto_Sql(txt_relevante_1.Text) & "'," & _
        "'" & Texto_Sql(txt_relevante_2.Text) & "'," & _
        "'" & Texto_Sql(cmb_classe.Text) & "'," & _
        "'" & Texto_Sql(cmb_status_arquiteto.Text) & "'," & _
        "'" & Texto_Sql(txt_descricao_tipo_parceria.Text) & "')"
        ' Debug.Print writes the statement to the debug output, and only in debug builds.
        Debug.Print(sql)
        Conexao.Execute(sql)
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Rewrites every column except id_arquiteto on the row matching the padded code. Values are
    ''' formatted the same way as in Rotina_Gravar: comma to point for comissao, and yyyy-MM-dd for
    ''' data_nascimento.
    ''' </summary>
    Private Sub Rotina_Alterar()

        sql = ("update arquiteto set nome = '" & Texto_Sql(txt_nome.Text) & "', endereco = '" & Texto_Sql(txt_endereco.Text) & "', bairro = '" & Texto_Sql(txt_bairro.Text) & "',cidade = '" & Texto_Sql(txt_cidade.Text) & "', cep = '" & Texto_Sql(txt_cep.Text) & "', uf = '" & Texto_Sql(txt_uf.Text) & "', complemento = '" & Texto_Sql(txt_complemento.Text) & "', telefone = '" & Texto_Sql(txt_telefone.Text) & "', celular = '" & Texto_Sql(txt_celular.Text) & "', e_mail = '" & Texto_Sql(txt_email.Text) & "', comissao = '" & Texto_Sql(Replace$(txt_comissao.Text, ",", ".")) & "', empresa_arquiteto  = '" & Texto_Sql(txt_empresa_arquiteto.Text) & "', endereco_empresa_arquiteto = '" & Texto_Sql(txt_endereco_empresa_arquiteto.Text) & "', bairro_empresa_arquiteto = '" & Texto_Sql(txt_bairro_empresa_arquiteto.Text) & "', cidade_empresa_arquiteto = '" & Texto_Sql(txt_cidade_empresa_arquiteto.Text) & "', uf_empresa_arquiteto = '" & Texto_Sql(txt_uf_empresa_arquiteto.Text) & "', telefone_empresa_arquiteto = '" & Texto_Sql(txt_telefone_empresa_arquiteto.Text) & "', e_mail_empresa_arquiteto = '" & Texto_Sql(txt_e_mail_empresa_arquiteto.Text) & "', cargo_na_empresa_arquiteto = '" & Texto_Sql(txt_cargo_na_empresa_arquiteto.Text) & "', cpf = '" & Texto_Sql(txt_cpf_arquiteto.Text) & "', observacao = '" & Texto_Sql(txt_observacao_arquiteto.Text) & "', tipo_trabalho = '" & Texto_Sql(cmb_tipo_trabalho.Text) & "', facebook = '" & Texto_Sql(txt_facebook.Text) & "', instagram = '" & Texto_Sql(txt_instagram.Text) & "', tipo_parceria = '" & Texto_Sql(cmb_tipo_parceria.Text) & "', conjuge = '" & Texto_Sql(txt_conjuge.Text) & "', tipo_profissional = '" & Texto_Sql(cmb_tipo_profissional.Text) & "', contato = '" & Texto_Sql(txt_contato.Text) & "', site = '" & Texto_Sql(txt_site.Text) & "', tipo_comissao = '" & Texto_Sql(cmb_tipo_comissao.Text) & "', parceiros = '" & Texto_Sql(txt_parceiros.Text) & "', frequenta = '" & Texto_Sql(txt_frequenta.Text) & "', o_que_faz = '" & Texto_Sql(txt_o_que_faz.Text) & "', relevante_1 = '" & Texto_Sql(txt_relevante_1.Text) & "', relevante_2 = '" & Texto_Sql(txt_relevante_2.Text) & "', classe = '" & Texto_Sql(cmb_classe.Text) & "', status_arquiteto = '" & Texto_Sql(cmb_status_arquiteto.Text) & "', descricao_tipo_parceria = '" & Texto_Sql(txt_descricao_tipo_parceria.Text) & "', data_nascimento = '" & Format(dt_data.Value, "yyyy-MM-dd") & "' " & "where id_arquiteto = '" & Texto_Sql(txt_codigo.Text) & "'")
        Conexao.Execute(sql)
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_arquiteto.MdiParent = frm_menu
        frm_pesq_arquiteto.Show()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    ''' <summary>
    ''' Deleting needs a code on screen and a Yes answer to the prompt. The statement removes only
    ''' the arquiteto row; rows in arquiteto_acompanha with that code are not touched here.
    ''' </summary>
    Private Sub Rotina_Excluir()
        If txt_codigo.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")
            If vPergunta = vbYes Then
                Conexao.Execute("delete from arquiteto where id_arquiteto = '" & Texto_Sql(txt_codigo.Text) & "'")
                limpar_form()
                txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub

    Private Sub bt_relatorio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_relatorio.Click
        frm_rel_arquiteto.MdiParent = frm_menu
        frm_rel_arquiteto.Show()
    End Sub

    ''' <summary>
    ''' Each keystroke is passed through SoNumeros, and a result of 0 marks the key handled so it
    ''' never reaches the box.
    ''' </summary>
    Private Sub txt_comissao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao.KeyPress
        Dim Caractere As Short
        Caractere = Asc(e.KeyChar)
        Caractere = SoNumeros(Caractere)
        If Caractere = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' On leaving the box, its text is converted to Double using the current culture and rewritten
    ''' with two decimals. For example, 5 becomes 5,00 under a decimal-comma culture. An empty box
    ''' becomes 0,00, and text that cannot be converted raises an error here.
    ''' </summary>
    Private Sub txt_comissao_LostFocus(sender As Object, e As EventArgs) Handles txt_comissao.LostFocus
        If txt_comissao.Text <> "" Then
            Dim valor As Double = txt_comissao.Text
            txt_comissao.Text = valor.ToString("#0.00")
        Else
            txt_comissao.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Applies the same SoNumeros keystroke filter to the CPF box.
    ''' </summary>
    Private Sub txt_cpf_arquiteto_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_cpf_arquiteto.KeyPress
        Dim Caractere As Short

        Caractere = Asc(e.KeyChar)
        Caractere = SoNumeros(Caractere)
        If Caractere = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The form always opens maximized, whatever size it was designed at.
    ''' </summary>
    Private Sub frm_cad_arquiteto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.StartPosition = FormStartPosition.WindowsDefaultBounds
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click

    End Sub

    Private Sub txt_instagram_TextChanged(sender As Object, e As EventArgs) Handles txt_instagram.TextChanged

    End Sub

    Private Sub cmb_tipo_comissao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_tipo_comissao.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Runs when focus leaves the combo, not when the selection changes. RT3, RT5, RT7 and RT10 set
    ''' 3,00, 5,00, 7,00 and 10,00; Não sets 0,00; Grat01 to Grat03 set 100,00, 300,00 and 500,00.
    ''' Any other text leaves the commission unchanged.
    ''' </summary>
    Private Sub cmb_tipo_comissao_LostFocus(sender As Object, e As EventArgs) Handles cmb_tipo_comissao.LostFocus
        If cmb_tipo_comissao.Text = "RT3" Then
            txt_comissao.Text = "3,00"
        ElseIf cmb_tipo_comissao.Text = "RT5" Then
            txt_comissao.Text = "5,00"
        ElseIf cmb_tipo_comissao.Text = "RT7" Then
            txt_comissao.Text = "7,00"
        ElseIf cmb_tipo_comissao.Text = "RT10" Then
            txt_comissao.Text = "10,00"
        ElseIf cmb_tipo_comissao.Text = "Não" Then
            txt_comissao.Text = "0,00"
        ElseIf cmb_tipo_comissao.Text = "Grat01" Then
            txt_comissao.Text = "100,00"
        ElseIf cmb_tipo_comissao.Text = "Grat02" Then
            txt_comissao.Text = "300,00"
        ElseIf cmb_tipo_comissao.Text = "Grat03" Then
            txt_comissao.Text = "500,00"
        End If
    End Sub

    ''' <summary>
    ''' Adds a note for the current code, stamped with the current date, then empties the note box
    ''' and reloads the grid so the new row appears. Nothing happens while the code is empty.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If txt_codigo.Text <> "" Then
            Conexao.Execute("insert into arquiteto_acompanha (id_arquiteto,observacao,data_contato) values (" & "'" & Texto_Sql(txt_codigo.Text) & "','" & Texto_Sql(txt_observacao_contato.Text) & "','" & Format(Now, "yyy/MM/dd") & "')")
            txt_observacao_contato.Text = ""
            Call Carregar_Contatos_do_Arquiteto()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the shared TB with the notes for the current code, so a caller must be finished
    ''' with any earlier TB before calling this. Column 0 receives the date as dd/MM/yyyy and column
    ''' 1 the note text, in whatever order the query returns the rows.
    ''' </summary>
    Private Sub Carregar_Contatos_do_Arquiteto()
        dbg_pesquisa.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from arquiteto_acompanha where id_arquiteto = '" & Texto_Sql(txt_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no notes the grid stays empty, since it was cleared at the start of this routine.
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
                Dim linha As New DataGridViewRow()
                linha.CreateCells(dbg_pesquisa)
                linha.Cells(0).Value = Format(TB.Fields("data_contato").Value, "dd/MM/yyyy")
                linha.Cells(1).Value = TB.Fields("observacao").Value
                dbg_pesquisa.Rows.Add(linha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub txt_codigo_TextChanged(sender As Object, e As EventArgs) Handles txt_codigo.TextChanged

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub cmb_tipo_trabalho_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_tipo_trabalho.SelectedIndexChanged

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    Private Sub cmb_tipo_parceria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_tipo_parceria.SelectedIndexChanged

    End Sub
End Class
