Partial Class pacoteservico
    Inherits System.Windows.Forms.Form

End Class
