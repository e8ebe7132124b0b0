Partial Public Class STform
    Inherits System.Windows.Forms.Form

End Class
