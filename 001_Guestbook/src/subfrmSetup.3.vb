Partial Public Class subfrmSetup
    Inherits System.Windows.Forms.Form

End Class
