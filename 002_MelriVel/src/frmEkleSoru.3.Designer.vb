Partial Class frmEkleSoru
    Inherits System.Windows.Forms.Form

End Class
