Partial Class Frm_ChargeOver
    Inherits System.Windows.Forms.Form

End Class
