''' <summary>
''' Declares a class whose body adds no fields, methods or state.
''' </summary>
Public Class frm_montagem_mostra


End Class
