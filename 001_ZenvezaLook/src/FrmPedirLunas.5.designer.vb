Partial Class FrmPedirLunas
    Inherits System.Windows.Forms.Form

End Class
