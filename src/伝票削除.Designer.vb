<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 伝票削除
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button

        Me.TextBox1.Location = New System.Drawing.Point(12, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)

        Me.Button1.Location = New System.Drawing.Point(124, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 30)
        Me.Button1.Text = "削除"

        Me.ClientSize = New System.Drawing.Size(236, 54)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "伝票削除"
        Me.Text = "伝票削除"
    End Sub
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
