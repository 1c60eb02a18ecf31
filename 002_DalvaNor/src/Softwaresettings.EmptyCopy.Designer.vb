Partial Class Softwaresettings
    Inherits System.Windows.Forms.Form

End Class
