''' <summary>
''' Removes from denpyo.txt every line whose 伝票番号 equals the text box, so all lines of a slip go
''' together. The file is rewritten only when at least one line matched, and a message reports
''' either outcome.
''' </summary>
Public Class 伝票削除

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim table As DataTable = 読込("denpyo.txt", 伝票画面.伝票列)
        For Each row As DataRow In table.Rows
            If row(0) = TextBox1.Text Then row.Delete()
        Next
        If table.GetChanges() Is Nothing Then
            MessageBox.Show("伝票番号 " & TextBox1.Text & " はありません")
            Return
        End If
        保存("denpyo.txt", table)
        MessageBox.Show("伝票番号 " & TextBox1.Text & " を削除しました")
    End Sub

End Class
