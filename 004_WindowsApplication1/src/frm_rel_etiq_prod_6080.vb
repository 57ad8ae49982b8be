''' <summary>
''' Declares the class with an empty body, so it defines no fields, methods or handlers.
''' </summary>
Public Class frm_rel_etiq_prod_6080

End Class
