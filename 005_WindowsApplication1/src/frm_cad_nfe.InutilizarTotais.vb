' Deletes a cancelled invoice's rows and can reset the company's next invoice number, sends a
' number invalidation through the Alsalia_NFe component, and keeps the invoice totals in step with
' the product grid. Criar_Comando builds the positional-parameter commands that Excluir_NFS_Tabela
' runs against the form's connection. Recalcular_Total_Nota rebuilds the row and box totals from
' the grid and then calls somar_valor, which the freight, insurance and other-expenses boxes also
' call when they lose focus. The form's text boxes and the fields TB, sql, vPesquisa0 and
' TALROLIO_NFE hold the state these methods share.
Imports ADODB
Imports TalroLio

Partial Public Class frm_cad_nfe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each value is appended as an input varchar parameter in argument order, so it fills the ?
    ''' placeholders left to right; the size is at least 1, so an empty value still gets size 1.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    Private Sub Excluir_NFS_Tabela()
        ' Nothing is deleted or asked when the number box is empty.
        If txt_canc_nr_nfe.Text <> "" Then
            ' The padded text, e.g. "123" to "000000123", is written back to the box and is the
            ' key the three deletes use.
            txt_canc_nr_nfe.Text = txt_canc_nr_nfe.Text.PadLeft(9, "0")
            ' The receivable title, then the invoice header and item rows for the menu form's
            ' company are deleted, each as a separate command.
            Criar_Comando("delete from ct_rec where id_empresa = ? and id_titulo = ?", frm_menu.TXT_ID_EMPRESA.Text, txt_canc_nr_nfe.Text).Execute()
            Criar_Comando("delete from nf_saida_a where id_empresa = ? and numero_nf = ?", frm_menu.TXT_ID_EMPRESA.Text, txt_canc_nr_nfe.Text).Execute()
            Criar_Comando("delete from nf_saida_b where id_empresa = ? and numero_nf = ?", frm_menu.TXT_ID_EMPRESA.Text, txt_canc_nr_nfe.Text).Execute()
            vPesquisa0 = MsgBox("Deseja voltar o número da nota fiscal para este número que esta sendo cancelado?", vbQuestion + vbYesNo, "Voltar número NFe?")
            If vPesquisa0 = vbYes Then
                TB = New ADODB.Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                ' The recordset only opens the company row; MoveFirst raises if no row exists,
                ' which skips the update below.
                TB.Open(Criar_Comando("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                TB.MoveFirst()
                ' CInt drops the padding, e.g. "000000123" gives 123 and "123" is stored as the
                ' next number.
                sql = "update empresa set prox_nfe = '" & CStr(CInt(txt_canc_nr_nfe.Text)) & "' where id_empresa = ?"
                Criar_Comando(sql, frm_menu.TXT_ID_EMPRESA.Text).Execute()
                TB.Close()
            End If

        End If
    End Sub
    ''' <summary>
    ''' The Boolean from Inutilizar is not used here, and no rows are deleted by this click.
    ''' </summary>
    Private Sub bt_inutilizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_inutilizar.Click

        Inutilizar()
    End Sub


    ''' <summary>
    ''' Returns True when the invalidation status is "102"; status 107 from the service query is the
    ''' only case that sends it, and each other status returns False after showing NFeMotivo.
    ''' </summary>
    Function Inutilizar() As Boolean
        Try

            TALROLIO_NFE = New Alsalia_NFe()

            TALROLIO_NFE.Ambiente = vAmbiente
            TALROLIO_NFE.Estado = txt_cod_uf_dados_emitente.Text
            TALROLIO_NFE.LocalEnviado = "c:\Renvavo\nfe_saida\log\"
            TALROLIO_NFE.LocalAutoriza = "c:\Renvavo\nfe_saida\xmldestinatario\"
            TALROLIO_NFE.LocalEsquema = "c:\Renvavo\nfe_saida\esquema2\"
            TALROLIO_NFE.LocalRetorno = "c:\Renvavo\nfe_saida\log\"

            TALROLIO_NFE.Certificado = My.Settings.Certificado_Nome
            TALROLIO_NFE.CertificadoSelecionar()

            TALROLIO_NFE.ConsultarServico()

            If TALROLIO_NFE.NFeStatus = 107 Then
                Inutilizar = False
                TALROLIO_NFE.Ambiente = vAmbiente
                ' Only the two-digit year is sent, e.g. 2025 gives "25".
                TALROLIO_NFE.NFeDtEmissao = Format(Date.Now, "yy")
                TALROLIO_NFE.NFeSerie = CInt(txt_serie_nfe.Text)
                TALROLIO_NFE.NFeJustifica = txt_canc_motivo_nf.Text
                ' A non-numeric number box throws here and ends in the Catch below.
                TALROLIO_NFE.NFeNota = Convert.ToInt32(txt_canc_nr_nfe.Text)
                TALROLIO_NFE.CNPJ = vCGC_EMITENTE
                TALROLIO_NFE.NFeInutilizar()
                If TALROLIO_NFE.NFeStatus = "102" Then
                    MsgBox(TALROLIO_NFE.NFeMotivo)

                    Return True

                Else
                    MsgBox(TALROLIO_NFE.NFeMotivo)
                    Return False
                End If
            Else
                MsgBox(TALROLIO_NFE.NFeMotivo)
                Return False
            End If
        Catch ex As Exception
            ' Any failure, including certificate selection or the service query, is shown with its
            ' message prefixed by "Atenção : ".
            MsgBox("Atenção : " & ex.Message, , "Aviso!")
            Return True
        End Try

    End Function
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Recalcular_Total_Nota()
    End Sub
    Private Sub dbg_produto_nf_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_produto_nf.CellEnter
        ' Runs on every cell entry, so a non-numeric cell makes CDbl throw here; a cleared one
        ' counts as zero.
        Recalcular_Total_Nota()
    End Sub
    ''' <summary>
    ''' Recomputing after a deletion drops the removed row from every total.
    ''' </summary>
    Private Sub dbg_produto_nf_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dbg_produto_nf.UserDeletedRow
        Recalcular_Total_Nota()
    End Sub
    ''' <summary>
    ''' All five boxes restart at "0,00" and are rebuilt from every grid row, so repeated calls
    ''' never add a row twice.
    ''' </summary>
    Private Sub Recalcular_Total_Nota()
        Dim c As Integer
        txt_vlr_total_nf.Text = "0,00"
        txt_vlr_total_prod.Text = "0,00"

        txt_base_calc_icms.Text = "0,00"
        txt_vlr_icms.Text = "0,00"

        txt_outras_desp.Text = "0,00"


        For c = 0 To dbg_produto_nf.RowCount - 1
            ' A cell the user cleared (empty text or DBNull) is left empty as Nothing, which CDbl
            ' reads as 0, so the row counts as zero instead of failing here.
            For Each vColuna As String In {"quantidade", "VlrUnit", "PERCICMS", "OUTRASDESPESAS"}
                If "" & dbg_produto_nf.Rows(c).Cells(vColuna).Value = "" Then dbg_produto_nf.Rows(c).Cells(vColuna).Value = Nothing
            Next
            ' Line total is unit price times quantity with two decimals, e.g. 2.5 × 4 gives 10.00.
            dbg_produto_nf.Rows(c).Cells("Vlrtotal").value = Format(CDbl(dbg_produto_nf.Rows(c).Cells("VlrUnit").value) * CDbl(dbg_produto_nf.Rows(c).Cells("quantidade").value), "#0.00")
            ' Both the invoice and product totals take each line total; somar_valor later replaces
            ' the invoice total.
            txt_vlr_total_nf.Text = CDbl(txt_vlr_total_nf.Text) + dbg_produto_nf.Rows(c).Cells("Vlrtotal").value
            txt_vlr_total_prod.Text = CDbl(txt_vlr_total_prod.Text) + dbg_produto_nf.Rows(c).Cells("Vlrtotal").value
            ' Column 13 is applied as a percentage of the line total into column 14, e.g. 10.00 at
            ' 18 gives 1.80.
            dbg_produto_nf.Rows(c).Cells(14).value = Format(CDbl(dbg_produto_nf.Rows(c).Cells("Vlrtotal").value) * CDbl((CDbl(dbg_produto_nf.Rows(c).Cells(13).value) / 100)), "#0.00")

            ' Only rows with a positive column 13 value add to the ICMS base and ICMS value; a row
            ' at 0 adds to neither.
            If CDbl(dbg_produto_nf.Rows(c).Cells(13).value) > 0 Then

                txt_base_calc_icms.Text = Format(CDbl(txt_base_calc_icms.Text) + CDbl(dbg_produto_nf.Rows(c).Cells("Vlrtotal").value), "#0.00")
                txt_vlr_icms.Text = Format(CDbl(txt_vlr_icms.Text) + CDbl(dbg_produto_nf.Rows(c).Cells(14).value), "#0.00")

            End If

            ' The check reads column index 15, while the amount added comes from the
            ' OUTRASDESPESAS column by name.
            If CDbl(dbg_produto_nf.Rows(c).Cells(15).value) > 0 Then

                txt_outras_desp.Text = Format(CDbl(txt_outras_desp.Text) + CDbl(dbg_produto_nf.Rows(c).Cells("OUTRASDESPESAS").value), "#0.00")

            End If


        Next

        somar_valor()


    End Sub
    ''' <summary>
    ''' Leaving the freight, insurance or other-expenses box recomputes the invoice total from its
    ''' current values.
    ''' </summary>
    Private Sub txt_outras_desp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_outras_desp.LostFocus
        somar_valor()
    End Sub
    ''' <summary>
    ''' Invoice total is products plus freight, insurance and other expenses, e.g. 100 + 10 + 5 + 0
    ''' gives 115.
    ''' </summary>
    Private Sub somar_valor()
        ' If any box fails CDbl, the assignment is skipped and the box keeps its previous total.
        On Error Resume Next
        txt_vlr_total_nf.Text = CDbl(txt_vlr_total_prod.Text) + _
                                CDbl(txt_frete.Text) + _
                                CDbl(txt_vlr_seguro.Text) + _
                                CDbl(txt_outras_desp.Text)

    End Sub
    Private Sub txt_frete_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_frete.LostFocus
        somar_valor()
    End Sub
    Private Sub txt_vlr_seguro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_vlr_seguro.LostFocus
        somar_valor()
    End Sub

    Private Sub cmb_cond_pgto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_cond_pgto.SelectedIndexChanged

    End Sub

    Private Sub dbg_produto_nf_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_produto_nf.CellContentClick

    End Sub

    Private Sub txt_canc_nr_nfe_TextChanged(sender As Object, e As EventArgs) Handles txt_canc_nr_nfe.TextChanged

    End Sub
End Class
