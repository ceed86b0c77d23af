''' <summary>
''' Reads and writes the data files in the working directory: one record a line, fields joined by commas,
''' no header. Every screen reads and writes them through 読込 and 保存.
''' </summary>
Module Module2

    ' A missing file reads as no records.
    Public Function 読込(ByVal filename As String, ByVal ParamArray 列名() As String) As DataTable
        Dim table As New DataTable
        For Each name As String In 列名
            table.Columns.Add(name)
        Next
        If System.IO.File.Exists(filename) Then
            For Each line As String In System.IO.File.ReadAllLines(filename, System.Text.Encoding.Default)
                If line <> "" Then table.Rows.Add(Split(line, ","))
            Next
        End If
        table.AcceptChanges()
        Return table
    End Function

    ' Rewrites the file; deleted rows and rows with an empty first field (the code) are left out.
    Public Sub 保存(ByVal filename As String, ByVal table As DataTable)
        Dim sw As New System.IO.StreamWriter(filename, False, System.Text.Encoding.Default)
        For Each row As DataRow In table.Rows
            If row.RowState <> DataRowState.Deleted AndAlso row(0).ToString <> "" Then sw.WriteLine(String.Join(",", row.ItemArray))
        Next
        sw.Close()
    End Sub

    ' The masters' grids stay unbound (Mono's grid loses rows typed into a bound DataTable): these two move
    ' a table into a grid and back.
    Public Sub 一覧表示(ByVal grid As DataGridView, ByVal table As DataTable)
        For Each column As DataColumn In table.Columns
            grid.Columns.Add(column.ColumnName, column.ColumnName)
        Next
        For Each row As DataRow In table.Rows
            grid.Rows.Add(row.ItemArray)
        Next
    End Sub

    Public Function 一覧読取(ByVal grid As DataGridView) As DataTable
        Dim table As New DataTable
        For Each column As DataGridViewColumn In grid.Columns
            table.Columns.Add(column.Name)
        Next
        For Each row As DataGridViewRow In grid.Rows
            If Not row.IsNewRow Then table.Rows.Add(row.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray())
        Next
        Return table
    End Function

End Module
