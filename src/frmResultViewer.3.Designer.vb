Partial Class frmResultViewer
    Inherits System.Windows.Forms.Form

End Class
