''' <summary>
''' Declares the form class, with a body that holds no handlers or members.
''' </summary>
Public Class frm_pesquisa_referencia_venda

End Class
