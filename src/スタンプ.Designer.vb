<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class スタンプ
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Button1 = New System.Windows.Forms.Button

        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Columns.Add("文字", "文字")
        Me.DataGridView1.Columns.Add("X", "X")
        Me.DataGridView1.Columns.Add("Y", "Y")
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersWidth = 80
        Me.DataGridView1.Size = New System.Drawing.Size(400, 160)

        Me.Button1.Location = New System.Drawing.Point(312, 184)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 30)
        Me.Button1.Text = "作成"

        Me.ClientSize = New System.Drawing.Size(424, 226)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "スタンプ"
        Me.Text = "スタンプ作成"
    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
