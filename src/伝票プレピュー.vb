''' <summary>
''' Adjusts the slip's print layout and options while showing 伝票画面's PrintDocument1 in a preview.
''' The grid holds the font name and eleven numeric positions, and the checklist holds five print
''' flags. Applying them writes the shared settings and redraws the preview. Printing and closing
''' put back the controller that the document had when this form was created.
''' </summary>
Public Class 伝票プレピュー

    ' Mono's preview leaves its own PrintController in the document: printing and closing hand back this one.
    Private 印刷先 As System.Drawing.Printing.PrintController = 伝票画面.PrintDocument1.PrintController

    ''' <summary>
    ''' The row order sets the indexes that Button1_Click reads: row 0 is the font name and rows 1
    ''' to 11 are the numbers.
    ''' </summary>
    Private Sub 伝票プレピュー_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.Rows.Add("font_name", font_name)
        DataGridView1.Rows.Add("font_size", font_size)
        DataGridView1.Rows.Add("all_x", all_x)
        DataGridView1.Rows.Add("all_y", all_y)
        DataGridView1.Rows.Add("x0", x0)
        DataGridView1.Rows.Add("x1", x1)
        DataGridView1.Rows.Add("x2", x2)
        DataGridView1.Rows.Add("x3", x3)
        DataGridView1.Rows.Add("x3_pit", x3_pit)
        DataGridView1.Rows.Add("x4", x4)
        DataGridView1.Rows.Add("y0", y0)
        DataGridView1.Rows.Add("y1", y1)
        CheckedListBox1.SetItemChecked(0, 印刷オプション_伝票flg)
        CheckedListBox1.SetItemChecked(1, 印刷オプション_日付flg)
        CheckedListBox1.SetItemChecked(2, 印刷オプション_合計flg)
        CheckedListBox1.SetItemChecked(3, 印刷オプション_telflg)
        CheckedListBox1.SetItemChecked(4, 印刷オプション_住所flg)
        PrintPreviewControl1.Document = 伝票画面.PrintDocument1
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' v has twelve slots so that v(i) matches grid row i; v(0) stays unused because row 0 is
        ' text.
        Dim v(11) As Double
        For i As Integer = 1 To 11
            ' Values are checked row by row while v fills, and nothing shared is written until all
            ' eleven pass. For example, "abc" in y1 shows the message and keeps every setting,
            ' even a valid new all_x.
            If Not IsNumeric(DataGridView1(1, i).Value) Then
                MessageBox.Show(DataGridView1(0, i).Value & " は数値で入力してください")
                Return
            End If
            v(i) = DataGridView1(1, i).Value
        Next
        font_name = DataGridView1(1, 0).Value
        font_size = v(1) : all_x = v(2) : all_y = v(3) : x0 = v(4) : x1 = v(5) : x2 = v(6)
        x3 = v(7) : x3_pit = v(8) : x4 = v(9) : y0 = v(10) : y1 = v(11)
        印刷オプション_伝票flg = CheckedListBox1.GetItemChecked(0)
        印刷オプション_日付flg = CheckedListBox1.GetItemChecked(1)
        印刷オプション_合計flg = CheckedListBox1.GetItemChecked(2)
        印刷オプション_telflg = CheckedListBox1.GetItemChecked(3)
        印刷オプション_住所flg = CheckedListBox1.GetItemChecked(4)
        ' PrintPage reads the shared settings when it draws, so redrawing is enough to show the
        ' change.
        PrintPreviewControl1.InvalidatePreview()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        伝票画面.PrintDocument1.PrintController = 印刷先
        伝票画面.PrintDocument1.Print()
    End Sub

    Private Sub 伝票プレピュー_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        伝票画面.PrintDocument1.PrintController = 印刷先
    End Sub

End Class
