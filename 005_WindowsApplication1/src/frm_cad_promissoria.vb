' Builds printable promissory notes for one receivable title. The user types a title code, which
' is padded and looked up in ct_rec to show the issuer name. F2 or the generate button then reads
' the client's document and address, rewrites the promissoria table with one row per unpaid
' instalment and opens the report form. The issuer label doubles as state: it is filled only after
' a lookup finds the title, and generation refuses to run while it is empty. TB, sql and Conexao
' are shared objects this form reassigns on every use.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_cad_promissoria

    Private Sub frm_cad_promissoria_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab, so the cursor moves to the next control and the
    ''' box being left fires its LostFocus.
    ''' </summary>
    Private Sub frm_cad_promissoria_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Clearing the label here keeps Rotina_Gerar blocked until a title has been looked up.
    ''' </summary>
    Private Sub frm_cad_promissoria_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        txt_id_titulo.Text = "" : lbl_emitente.Text = ""
        txt_favorecido.Text = frm_menu.CMB_RAZAO_EMPRESA.Text
        txt_pagavel_em.Text = vCidade_Empresa
    End Sub

    ''' <summary>
    ''' Turns each value into a positional adVarChar input parameter, in the order given, bound to
    ''' the "?" marks of texto in the same order. The size is the text length but at least 1, so an
    ''' empty string such as a blank CPF still gets a parameter, while "ABC" gets size 3.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub txt_id_titulo_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_id_titulo.LostFocus
        If txt_id_titulo.Text <> "" Then
            ' Title codes are nine digits, so "123" becomes "000000123"; text already nine or more
            ' long is left as is.
            txt_id_titulo.Text = txt_id_titulo.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from ct_rec where id_titulo = ?", txt_id_titulo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When a row is found its razao_social fills the label; with no row the label stays
            ' empty, which keeps generation blocked.
            lbl_emitente.Text = IIf(TB.RecordCount > 0, "" & TB.Fields("razao_social").Value, "")
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes one note per open instalment of the title, with the amount and due date spelt out,
    ''' into promissoria, which holds only the notes being printed, then shows them.
    ''' </summary>
    Private Sub Rotina_Gerar()
        If lbl_emitente.Text = "" Then
            MsgBox("Informe um título do contas a receber.", MsgBoxStyle.Critical, "Erro.")
            txt_id_titulo.Focus()
            Exit Sub
        End If
        Dim extenso As New TalroLio.Alsalia_Funcao
        Dim cpf As String = "", endereco As String = ""
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select c.* from cliente c, ct_rec r where r.id_titulo = ? and c.id_cliente = r.id_cliente", txt_id_titulo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no client row, cpf and endereco stay empty and the notes are still written.
        If TB.RecordCount > 0 Then
            cpf = "" & TB.Fields("cnpj").Value
            ' Joined as street, number - district - city/state.
            endereco = TB.Fields("endereco").Value & ", " & TB.Fields("numero").Value & " - " & TB.Fields("bairro").Value & " - " & TB.Fields("cidade").Value & "/" & TB.Fields("uf").Value
        End If
        TB.Close()
        ' Every row is removed first, whatever title it belonged to.
        Conexao.Execute("delete from promissoria")
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Paid instalments are skipped and the rest come in instalment order; if none remain, the
        ' table stays empty and the report still opens.
        TB.Open(Criar_Comando("Select * from ct_rec where id_titulo = ? and status <> 'Pago' order by id_parcela", txt_id_titulo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TB.EOF
            sql = "insert into promissoria(id_titulo,parcela,valor_recebido,dt_data_vencimento,dt_data_vencimento_longa,favorecido,a_quantia_recebido,pagavel_em,emitente,cpf,endereco) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' The eleven values follow the column list one to one, and valor_total fills
            ' valor_recebido. CDbl followed by Replace gives a dot decimal, so 1250.5 rendered as
            ' "1250,5" on a comma culture is sent as "1250.5". The due date goes both as
            ' year-month-day text and through extenso.DataExtenso.
            Criar_Comando(sql, txt_id_titulo.Text, TB.Fields("id_parcela").Value, Replace(CDbl(TB.Fields("valor_total").Value), ",", "."), Format(TB.Fields("data_vencimento").Value, "yyyy-MM-dd"), extenso.DataExtenso(TB.Fields("data_vencimento").Value), txt_favorecido.Text, extenso.ValorExtenso(CDbl(TB.Fields("valor_total").Value)), txt_pagavel_em.Text, lbl_emitente.Text, cpf, endereco).Execute()
            TB.MoveNext()
        Loop
        TB.Close()
        frm_rel_promissoria_mostra.Show()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
