Partial Public Class SCATMAIN
    Inherits System.Windows.Forms.Form

End Class
