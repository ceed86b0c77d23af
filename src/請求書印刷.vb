Public Class 請求書印刷
    Inherits System.Windows.Forms.Form

End Class
