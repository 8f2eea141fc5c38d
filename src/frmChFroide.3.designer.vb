Partial Class frmChFroide
    Inherits System.Windows.Forms.Form

End Class
