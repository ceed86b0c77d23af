Public Class 請求書印刷

    ' The slips that 印刷 collected: 日付, 伝票番号, 金額, one row a slip; PrintDocument1 prints from it.
    Friend 明細 As New DataTable

    Private Sub 請求書印刷_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.DataSource = 読込("kokyaku.txt", "顧客コード", "顧客名")
        明細.Columns.Add("日付")
        明細.PrimaryKey = New DataColumn() {明細.Columns.Add("伝票番号")}
        明細.Columns.Add("金額", GetType(Double))
    End Sub

    ' Collects the customer's slips dated in the period, both days included; each slip's amount is the sum
    ' of 数量 × 単価 of its lines.
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim 開始 As String = DateTimePicker1.Value.ToString("yyyy/MM/dd"), 終了 As String = DateTimePicker2.Value.ToString("yyyy/MM/dd")
        明細.Clear()
        For Each row As DataRow In 読込("denpyo.txt", 伝票画面.伝票列).Rows
            If row(2) = ComboBox1.SelectedValue AndAlso row(1) >= 開始 AndAlso row(1) <= 終了 Then
                Dim slip As DataRow = 明細.Rows.Find(row(0))
                If slip Is Nothing Then slip = 明細.Rows.Add(row(1), row(0), 0)
                slip(2) += Val(row(5)) * Val(row(6))
            End If
        Next
        If 明細.Rows.Count = 0 Then
            MessageBox.Show("期間内の伝票はありません")
            Return
        End If
        PrintDocument1.Print()
    End Sub

    ' Title, customer and period above y0, a slip a line from y0 on (日付 at x0, 伝票番号 at x0+x1, 金額 in
    ' the 金額 column), the total after them; the stamp as on the slip.
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim g As Graphics = e.Graphics, y As Double = y0
        伝票画面.印字(g, "請求書", x0, y0 - 3 * y1)
        伝票画面.印字(g, ComboBox1.Text & " 様", x0, y0 - 2 * y1)
        伝票画面.印字(g, DateTimePicker1.Value.ToString("yyyy/MM/dd") & " ～ " & DateTimePicker2.Value.ToString("yyyy/MM/dd"), x0, y0 - y1)
        For Each row As DataRow In 明細.Rows
            伝票画面.印字(g, row(0), x0, y)
            伝票画面.印字(g, row(1), x0 + x1, y)
            伝票画面.金額印字(g, row(2), y)
            y += y1
        Next
        伝票画面.印字(g, "合計", x0 + x1, y)
        伝票画面.金額印字(g, 明細.Compute("SUM(金額)", ""), y)
        伝票画面.スタンプ印字(g)
    End Sub

End Class
