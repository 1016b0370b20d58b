Partial Class MainPage
    Inherits System.Windows.Forms.Form

End Class
