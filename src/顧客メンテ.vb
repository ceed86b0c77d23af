''' <summary>
''' Shows kokyaku.txt in an unbound grid; the button rewrites the file from the grid, dropping rows
''' without a 顧客コード.
''' </summary>
Public Class 顧客メンテ

    Private Sub 顧客メンテ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        一覧表示(DataGridView1, 読込("kokyaku.txt", "顧客コード", "顧客名"))
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        保存("kokyaku.txt", 一覧読取(DataGridView1))
    End Sub

End Class
