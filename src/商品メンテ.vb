Public Class 商品メンテ
    Inherits System.Windows.Forms.Form

End Class
