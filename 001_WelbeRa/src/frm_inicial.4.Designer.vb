Partial Class frm_inicial
    Inherits System.Windows.Forms.Form

End Class
