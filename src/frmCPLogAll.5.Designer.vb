Partial Class frmCPLogAll
    Inherits System.Windows.Forms.Form

End Class
