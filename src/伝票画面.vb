Public Class 伝票画面
    Inherits System.Windows.Forms.Form

End Class
