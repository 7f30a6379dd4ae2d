Partial Class checklist
    Inherits System.Windows.Forms.Form

End Class
