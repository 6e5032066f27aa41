Partial Class userscontrol
    Inherits System.Windows.Forms.Form

End Class
