Partial Class frm_rel_apura_resultado
    Inherits System.Windows.Forms.Form

End Class
