Partial Class UserForm1
    Inherits System.Windows.Forms.Form

End Class
