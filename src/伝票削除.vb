Public Class 伝票削除
    Inherits System.Windows.Forms.Form

End Class
