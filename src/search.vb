Public Class search

    ''' <summary>
    ''' Picks the tab to open on: 0 by name, 1 by move-in date, 2 by floor.
    ''' </summary>
    Public Sub settab(ByVal index As Integer)
        Me.TabControl1.SelectedIndex = index
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        If Trim(Me.TextEdit1.Text) = "" Then
            MessageBox.Show("请您输入学生姓名", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Me.TextEdit1.Focus()
            Exit Sub
        End If
        ' Any record whose name contains the input matches.
        fillgrid("select * from allotment where 姓名 like @value", "%" & Me.TextEdit1.Text.Trim() & "%")
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        If Trim(Me.DateEdit1.Text) = "" Then
            MessageBox.Show("请您输入学生入住日期", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Me.DateEdit1.Focus()
            Exit Sub
        End If
        ' allotment stores the date as the date editor's text, so the text is compared.
        fillgrid("select * from allotment where 入住日期 = @value", Me.DateEdit1.Text.Trim())
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        If Trim(Me.TextEdit2.Text) = "" Then
            MessageBox.Show("请您输入学生所在楼层号", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Me.TextEdit2.Focus()
            Exit Sub
        End If
        fillgrid("select * from allotment where 楼层号 = @value", Me.TextEdit2.Text.Trim())
    End Sub

    ''' <summary>
    ''' Shows the records that strSql finds for value; if the query fails its message is shown and
    ''' the grid keeps its rows.
    ''' </summary>
    Private Sub fillgrid(ByVal strSql As String, ByVal value As String)
        Try
            Dim records As New DataTable
            Using conn As SqlConnection = allotment.Database.GetSqlConnection()
                Dim adapter As New SqlDataAdapter(strSql, conn)
                adapter.SelectCommand.Parameters.Add(New SqlParameter("@value", value))
                adapter.Fill(records)
            End Using
            Me.DataGridView1.DataSource = records
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
