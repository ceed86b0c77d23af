''' <summary>
''' Edits the stamp's five text lines and their X, Y positions in a grid. Loading puts one row per
''' line into the grid from the shared values, in the order 店名, 住所, TEL1, TEL2, 補助. Saving writes
''' all fifteen values back only when every X and Y cell is numeric.
''' </summary>
Public Class スタンプ

    Private Sub スタンプ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.Rows.Add(tenmei, tenmei_x, tenmei_y)
        DataGridView1.Rows.Add(add, add_x, add_y)
        DataGridView1.Rows.Add(tel1, tel1_x, tel1_y)
        DataGridView1.Rows.Add(tel2, tel2_x, tel2_y)
        DataGridView1.Rows.Add(hojyo, hojyo_x, hojyo_y)
        ' The header labels follow the order of the Rows.Add calls above, so index i pairs each
        ' label with its row.
        For i As Integer = 0 To 4
            DataGridView1.Rows(i).HeaderCell.Value = Split("店名,住所,TEL1,TEL2,補助", ",")(i)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        For i As Integer = 0 To 4
            ' All five rows are checked before anything is assigned. One non-numeric cell, such as
            ' "x" in row 4, therefore leaves every value as it was, including the text cells.
            If Not IsNumeric(DataGridView1(1, i).Value) OrElse Not IsNumeric(DataGridView1(2, i).Value) Then
                MessageBox.Show("X と Y は数値で入力してください")
                Return
            End If
        Next
        tenmei = DataGridView1(0, 0).Value : tenmei_x = DataGridView1(1, 0).Value : tenmei_y = DataGridView1(2, 0).Value
        add = DataGridView1(0, 1).Value : add_x = DataGridView1(1, 1).Value : add_y = DataGridView1(2, 1).Value
        tel1 = DataGridView1(0, 2).Value : tel1_x = DataGridView1(1, 2).Value : tel1_y = DataGridView1(2, 2).Value
        tel2 = DataGridView1(0, 3).Value : tel2_x = DataGridView1(1, 3).Value : tel2_y = DataGridView1(2, 3).Value
        hojyo = DataGridView1(0, 4).Value : hojyo_x = DataGridView1(1, 4).Value : hojyo_y = DataGridView1(2, 4).Value
    End Sub

End Class
