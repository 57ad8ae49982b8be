Partial Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    Protected WithEvents cmb_emitir_boleto As System.Windows.Forms.ComboBox
End Class
