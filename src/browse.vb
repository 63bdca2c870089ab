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

    ''' <summary>
    ''' Shows the pages first, then prints them on the default printer.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try
            ' The preview leaves its own controller on the document, so printing gets the one from before.
            Dim controller As PrintController = Me.PrintDocument1.PrintController
            Me.PrintPreviewDialog1.ShowDialog()
            Me.PrintDocument1.PrintController = controller
            Me.PrintDocument1.Print()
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
        ' The page is laid out in points: Mono's printers take the default unit, hundredths of an
        ' inch, for points.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim bounds As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        Dim lineHeight As Single = Me.DataGridView1.Font.GetHeight(e.Graphics) + 3
        Dim y As Single = bounds.Top
        printLine(e.Graphics, bounds, y, lineHeight, records.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray())
        While printRow < records.Rows.Count AndAlso y + lineHeight <= bounds.Bottom
            printLine(e.Graphics, bounds, y, lineHeight, records.Rows(printRow).ItemArray)
            printRow += 1
        End While
        e.HasMorePages = printRow < records.Rows.Count
    End Sub

    ''' <summary>
    ''' Each value starts its column; it is drawn from a point, as text laid out in a rectangle
    ''' comes out blank on Mono's printers.
    ''' </summary>
    Private Sub printLine(ByVal g As Graphics, ByVal bounds As RectangleF, ByRef y As Single, ByVal lineHeight As Single, ByVal values() As Object)
        Dim columnWidth As Single = bounds.Width / values.Length
        For i As Integer = 0 To values.Length - 1
            g.DrawString(Convert.ToString(values(i)), Me.DataGridView1.Font, Brushes.Black, bounds.Left + i * columnWidth, y)
        Next
        y += lineHeight
    End Sub
End Class
