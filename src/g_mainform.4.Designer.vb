Partial Class g_mainform
    Inherits System.Windows.Forms.Form

End Class
