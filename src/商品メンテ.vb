''' <summary>
''' Shows shohin.txt in an unbound grid; the button rewrites the file from the grid's rows, dropping
''' rows without a 商品コード.
''' </summary>
Public Class 商品メンテ

    Private Sub 商品メンテ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        一覧表示(DataGridView1, 読込("shohin.txt", "商品コード", "商品名", "単価"))
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        保存("shohin.txt", 一覧読取(DataGridView1))
    End Sub

End Class
