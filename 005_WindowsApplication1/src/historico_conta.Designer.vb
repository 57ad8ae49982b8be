Option Strict Off
Option Explicit On

'''<summary>The typed DataSet that frm_cad_acumulo_cp's designer places on the form (DataSetName historico_conta).</summary>
Partial Public Class historico_conta
    Inherits Global.System.Data.DataSet
End Class
