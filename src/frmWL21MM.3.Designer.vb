Partial Class frmWL21MM
    Inherits System.Windows.Forms.Form

End Class
