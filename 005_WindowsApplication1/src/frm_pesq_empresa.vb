''' <summary>
''' Fills a grid with the id_empresa, razao_social and cnpj of every row in the empresa table when
''' the form opens. Double-clicking a row's cell content copies that row's id and razao_social into
''' vCodEmpresaNF and vRazaoEmpresaNF, then closes the form.
''' </summary>
Public Class frm_pesq_empresa
  Private Sub frm_pesq_empresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Carregar_Grid()
  End Sub

  Private Sub Carregar_Grid()
    dbg_empresa.Rows.Clear()
    TB = New ADODB.Recordset
    ' A client-side cursor makes RecordCount report the real row count, which the check below
    ' depends on.
    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
    TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic,
            ADODB.LockTypeEnum.adLockOptimistic)

    If TB.RecordCount > 0 Then
      TB.MoveFirst()

      Do While Not TB.EOF = True
        Dim row2 As New DataGridViewRow
        ' Cells follow the grid's column order, so columns 0–2 must stay id, name, cnpj.
        row2.CreateCells(dbg_empresa)
        row2.Cells(0).Value = TB.Fields("id_empresa").Value
        row2.Cells(1).Value = TB.Fields("razao_social").Value
        row2.Cells(2).Value = TB.Fields("cnpj").Value
        dbg_empresa.Rows.Add(row2)
        TB.MoveNext()
      Loop

    End If
    TB.Close()


  End Sub

  Private Sub dbg_empresa_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_empresa.CellContentDoubleClick
    ' A header click gives RowIndex -1, which would fail as a row index.
    If e.RowIndex < 0 Then Exit Sub
    vCodEmpresaNF = Me.dbg_empresa.Item(0, e.RowIndex).Value
    vRazaoEmpresaNF = Me.dbg_empresa.Item(1, e.RowIndex).Value
    Me.Close()
  End Sub

  Private Sub dbg_empresa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_empresa.CellContentClick

  End Sub
End Class
