Public Class 伝票画面

    Friend Shared ReadOnly 伝票列() As String = {"伝票番号", "日付", "顧客コード", "商品コード", "商品名", "数量", "単価"}

    Private Sub 伝票画面_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.DataSource = 読込("kokyaku.txt", "顧客コード", "顧客名")
        次の伝票()
    End Sub

    ' Clears the slip's six rows (the 合計 prints below them) and shows the highest number in denpyo.txt plus 1.
    Private Sub 次の伝票()
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add(6)
        Label2.Text = ""
        Dim no As Integer = 0
        For Each row As DataRow In 読込("denpyo.txt", 伝票列).Rows
            no = Math.Max(no, Val(row(0)))
        Next
        Label1.Text = no + 1
    End Sub

    ' A 商品コード fills 商品名 and 単価 from shohin.txt; 金額 = 数量 × 単価; a new 金額 updates the 合計.
    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        If e.RowIndex < 0 Then Return
        Dim cells = DataGridView1.Rows(e.RowIndex).Cells
        If e.ColumnIndex = 4 Then
            Dim sum As Double = 0
            For Each row As DataGridViewRow In DataGridView1.Rows
                sum += Val(row.Cells(4).Value)
            Next
            Label2.Text = sum
            Return
        End If
        If e.ColumnIndex = 0 Then
            For Each row As DataRow In 読込("shohin.txt", "商品コード", "商品名", "単価").Rows
                If row(0) = CStr(cells(0).Value) Then
                    cells(1).Value = row(1)
                    cells(3).Value = row(2)
                End If
            Next
        End If
        cells(4).Value = Val(cells(2).Value) * Val(cells(3).Value)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim table As DataTable = 読込("denpyo.txt", 伝票列)
        For Each row As DataGridViewRow In DataGridView1.Rows
            If CStr(row.Cells(0).Value) <> "" Then table.Rows.Add(Label1.Text, DateTimePicker1.Value.ToString("yyyy/MM/dd"), ComboBox1.SelectedValue, row.Cells(0).Value, row.Cells(1).Value, row.Cells(2).Value, row.Cells(3).Value)
        Next
        If ComboBox1.SelectedValue Is Nothing OrElse table.GetChanges() Is Nothing Then
            MessageBox.Show("顧客と商品を入力してください")
            Return
        End If
        保存("denpyo.txt", table)
        次の伝票()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PrintDocument1.Print()
    End Sub

    ' Print layout in millimetres, every item shifted by all_x, all_y (印字): rows i = 0, 1, ... at y0 + i·y1
    ' with 商品名 at x0, 数量 at x0+x1, 単価 at x0+x1+x2 and 金額 in the 金額 column (金額印字); the head at
    ' y0 − 3·y1 with 顧客名 at x0, 日付 at x0+x1, 伝票番号 at x0+x1+x2+x3; 合計 at y0 + 6·y1; the stamp.
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim g As Graphics = e.Graphics, y As Double = y0 - 3 * y1
        印字(g, ComboBox1.Text, x0, y)
        If 印刷オプション_日付flg Then 印字(g, DateTimePicker1.Value.ToString("yyyy/MM/dd"), x0 + x1, y)
        If 印刷オプション_伝票flg Then 印字(g, Label1.Text, x0 + x1 + x2 + x3, y)
        For Each row As DataGridViewRow In DataGridView1.Rows
            y = y0 + row.Index * y1
            印字(g, row.Cells(1).Value, x0, y)
            印字(g, row.Cells(2).Value, x0 + x1, y)
            印字(g, row.Cells(3).Value, x0 + x1 + x2, y)
            金額印字(g, row.Cells(4).Value & "", y)
        Next
        If 印刷オプション_合計flg Then 金額印字(g, Label2.Text, y0 + 6 * y1)
        スタンプ印字(g)
    End Sub

    ' Draws s at x, y millimetres shifted by all_x, all_y. Positions are given in points, since Mono's
    ' printing ignores Graphics.PageUnit and always draws in points.
    Friend Shared Sub 印字(ByVal g As Graphics, ByVal s As String, ByVal x As Double, ByVal y As Double)
        g.PageUnit = GraphicsUnit.Point
        g.DrawString(s, New Font(font_name, font_size), Brushes.Black, (x + all_x) * 72 / 25.4, (y + all_y) * 72 / 25.4)
    End Sub

    ' The stamp, on the slip and the invoice.
    Friend Shared Sub スタンプ印字(ByVal g As Graphics)
        印字(g, tenmei, tenmei_x, tenmei_y)
        印字(g, hojyo, hojyo_x, hojyo_y)
        If 印刷オプション_住所flg Then 印字(g, add, add_x, add_y)
        If 印刷オプション_telflg Then
            印字(g, tel1, tel1_x, tel1_y)
            印字(g, tel2, tel2_x, tel2_y)
        End If
    End Sub

    ' An amount right-aligned in digit cells x3_pit wide, in the column from x0+x1+x2+x3, x4 wide.
    Friend Shared Sub 金額印字(ByVal g As Graphics, ByVal s As String, ByVal y As Double)
        For i As Integer = 0 To s.Length - 1
            印字(g, s(i), x0 + x1 + x2 + x3 + x4 - (s.Length - i) * x3_pit, y)
        Next
    End Sub

End Class
