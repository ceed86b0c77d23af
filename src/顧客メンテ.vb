Public Class 顧客メンテ
    Inherits System.Windows.Forms.Form

End Class
