Partial Class frmM06HTTSDisplay
    Inherits System.Windows.Forms.Form

End Class
