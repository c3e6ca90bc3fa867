Partial Class FrmErrorSetup
    Inherits System.Windows.Forms.Form

End Class
