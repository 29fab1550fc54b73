Partial Class Form12
    Inherits System.Windows.Forms.Form

End Class
