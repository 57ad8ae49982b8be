' Fills the client registration form from an existing service-call row and moves input between
' tabs. The import reads the atendimento row whose id is in vPesquisa0, using the shared Conexao
' connection and the form-level recordset TB, and copies its columns into the form's controls. The
' remaining handlers have empty bodies.
Imports ADODB
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frm_cad_cliente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Conexao must be open and vPesquisa0 set before this is called; TB is replaced on every call.
    ''' </summary>
    Public Sub Importar_Cliente_Atendimento()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount give the real row count instead of -1.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from atendimento where id_atendimento = ?"
        ' The id is passed as a varchar parameter of up to 255 characters rather than joined into
        ' the SQL text.
        cmd.Parameters.Append(cmd.CreateParameter("id_atendimento", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vPesquisa0))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Try
        ' When no row matches, the controls and focus stay as they were.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Convert.ToString turns a DBNull column into an empty string.
            txt_razao_social.Text = Convert.ToString(TB.Fields("nome_cliente").Value)
            txt_endereco.Text = Convert.ToString(TB.Fields("endereco").Value)
            txt_telefone_1.Text = Convert.ToString(TB.Fields("telefone_01").Value)
            txt_telefone_2.Text = Convert.ToString(TB.Fields("telefone_02").Value)
            txt_email.Text = Convert.ToString(TB.Fields("e_mail").Value)
            cmb_condominio.Text = Convert.ToString(TB.Fields("nome_condominio").Value)
            txt_id_condominio.Text = Convert.ToString(TB.Fields("ind_codigo").Value)
            txt_numero.Text = Convert.ToString(TB.Fields("numero_cliente").Value)
            txt_complemento.Text = Convert.ToString(TB.Fields("complemento_cliente").Value)
            txt_ponto_referencia.Text = Convert.ToString(TB.Fields("ponto_referencia").Value)
            txt_bairro.Text = Convert.ToString(TB.Fields("bairro").Value)
            txt_email.Text = Convert.ToString(TB.Fields("e_mail").Value)
            txt_celular.Text = Convert.ToString(TB.Fields("celular_01").Value)
            ' Builds the delivery address as "street,number", so "Rua A" and 12 give "Rua A,12".
            txt_endereco_entrega.Text = TB.Fields("endereco").Value & "," & TB.Fields("numero_cliente").Value
            txt_razao_social.Focus()
        End If
        Finally
            ' The Finally block closes TB even if a field lookup throws.
            TB.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Leaving the status combo opens TabPage2 and puts the cursor on the billing address.
    ''' </summary>
    Private Sub cmb_status_cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_status_cliente.LostFocus
        tab_dados.SelectedTab = TabPage2
        txt_endereco_cobranca.Focus()
    End Sub

    Private Sub Label81_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label81.Click

    End Sub


    Private Sub cmb_uf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_uf.SelectedIndexChanged

    End Sub

    Private Sub cmb_pais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_pais.SelectedIndexChanged

    End Sub
End Class
