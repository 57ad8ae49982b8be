''' <summary>
''' Declares the form class with no code of its own in this body, so it adds no handlers or members
''' here.
''' </summary>
Public Class frm_rel_fluxo_caixa_mostra

End Class
