''' <summary>
''' Declares a public class whose body here adds no members or behavior.
''' </summary>
Public Class frm_rel_maiores_clientes_mostra

End Class
