''' <summary>
''' Declares an empty class that defines no members or behavior here.
''' </summary>
Public Class frm_mostra_xml_venda

End Class
