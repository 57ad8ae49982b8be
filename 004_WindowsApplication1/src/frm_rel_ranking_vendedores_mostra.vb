''' <summary>
''' Declares a form class with no code of its own here.
''' </summary>
Public Class frm_rel_ranking_vendedores_mostra

End Class
