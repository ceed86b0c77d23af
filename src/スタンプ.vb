Public Class スタンプ
    Inherits System.Windows.Forms.Form

End Class
