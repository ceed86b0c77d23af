<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 伝票プレピュー
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.PrintPreviewControl1 = New System.Windows.Forms.PrintPreviewControl
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button

        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.Columns.Add("name", "項目")
        Me.DataGridView1.Columns.Add("value", "値")
        Me.DataGridView1.Location = New System.Drawing.Point(12, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(250, 330)

        Me.CheckedListBox1.Items.AddRange(New Object() {"伝票", "日付", "合計", "tel", "住所"})
        Me.CheckedListBox1.Location = New System.Drawing.Point(12, 354)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(250, 90)

        Me.PrintPreviewControl1.Location = New System.Drawing.Point(274, 12)
        Me.PrintPreviewControl1.Name = "PrintPreviewControl1"
        Me.PrintPreviewControl1.Size = New System.Drawing.Size(400, 470)

        Me.Button1.Location = New System.Drawing.Point(12, 452)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(100, 30)
        Me.Button1.Text = "反映"

        Me.Button2.Location = New System.Drawing.Point(124, 452)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 30)
        Me.Button2.Text = "印刷"

        Me.ClientSize = New System.Drawing.Size(686, 494)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.Controls.Add(Me.PrintPreviewControl1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Name = "伝票プレピュー"
        Me.Text = "印字合わせ"
    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents PrintPreviewControl1 As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button

End Class
