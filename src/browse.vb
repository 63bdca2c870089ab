Public Class browse
    Private records As New DataTable
    Private printRow As Integer

    ''' <summary>
    ''' Lists every allotment record; if the query fails its message is shown and the grid stays
    ''' empty.
    ''' </summary>
    Private Sub browse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Using conn As SqlConnection = allotment.Database.GetSqlConnection()
                Dim adapter As New SqlDataAdapter("select * from allotment", conn)
                adapter.Fill(records)
            End Using
            Me.DataGridView1.DataSource = records
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            Me.PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        printRow = 0
    End Sub

    ''' <summary>
    ''' The column names head every page, then one line a record, as many as the page holds; the
    ''' rest go on the next page.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim lineHeight As Single = Me.DataGridView1.Font.GetHeight(e.Graphics) + 4
        Dim y As Single = e.MarginBounds.Top
        printLine(e, y, lineHeight, records.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray())
        While printRow < records.Rows.Count AndAlso y + lineHeight <= e.MarginBounds.Bottom
            printLine(e, y, lineHeight, records.Rows(printRow).ItemArray)
            printRow += 1
        End While
        e.HasMorePages = printRow < records.Rows.Count
    End Sub

    Private Sub printLine(ByVal e As PrintPageEventArgs, ByRef y As Single, ByVal lineHeight As Single, ByVal values() As Object)
        Dim columnWidth As Single = e.MarginBounds.Width / values.Length
        For i As Integer = 0 To values.Length - 1
            e.Graphics.DrawString(Convert.ToString(values(i)), Me.DataGridView1.Font, Brushes.Black, New RectangleF(e.MarginBounds.Left + i * columnWidth, y, columnWidth, lineHeight))
        Next
        y += lineHeight
    End Sub
End Class
