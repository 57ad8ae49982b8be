' Form code that saves on F2, closes on Escape, turns Enter into Tab, fills its state, country and
' flag lists on load, and looks up an empresa row by the id typed in txt_empresa through the
' shared TB recordset and Conexao connection.
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Net.Mail
Imports System.Data.OleDb


Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    Private Sub frm_cad_empresa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_empresa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking Enter as handled stops its default handling, then SendKeys moves focus to
            ' the next control in tab order.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_empresa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call limpar_form()
        Call Carregar_Estado()
        Call Carregar_Pais()
        Call Carregar_Bandeira()

    End Sub

    Private Sub Pesquisar_Empresa()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount an actual row count for the check below.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from empresa where id_empresa = ?"
        cmd.Parameters.Append(cmd.CreateParameter("id_empresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_empresa.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Called while TB is still open and on its first row.
            Call atualizar_form()
            txt_razao_social.Focus()
        End If
        ' When no row matches, the form fields are left as they are.
        TB.Close()
    End Sub
End Class
