Partial Class MainDisp
    Inherits System.Windows.Forms.Form

End Class
