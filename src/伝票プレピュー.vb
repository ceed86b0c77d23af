Public Class 伝票プレピュー
    Inherits System.Windows.Forms.Form

End Class
