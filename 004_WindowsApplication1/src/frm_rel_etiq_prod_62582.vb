''' <summary>
''' Declares the class with an empty body, so it defines no members or event handlers.
''' </summary>
Public Class frm_rel_etiq_prod_62582

End Class
