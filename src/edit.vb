' Shows the allotment table one record at a time so it can be browsed, edited and deleted. Load
' fills the typed data set through SqlDataAdapter1 and takes the binding manager for its allotment
' table. The navigation buttons only move that manager's position, and its PositionChanged handler
' refreshes the record counter. Save and delete change rows in memory, send them to the database
' with Update, then Fill again, and show any exception in a message box.
Imports System.Data.SqlClient
Public Class edit

    Inherits System.Windows.Forms.Form
    Dim ds As New DataSet
    Dim dt As DataTable
    ''' <summary>
    ''' Set in Load; navigation, delete and the counter all go through it, so it must be assigned
    ''' before any button is used.
    ''' </summary>
    Dim bm As BindingManagerBase


    Private Sub ControlNavigator1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub edit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.SqlDataAdapter1.Fill(Me.DataSet11, "allotment")
            dt = Me.DataSet11.allotment
            Me.bm = Me.BindingContext(Me.DataSet11, "allotment") '获取关联
            Me.bm.Position = 0 '设置第一条
            ' The handler is attached after the position is set to 0, so the counter for the first
            ' record is written directly on the next line.
            AddHandler Me.bm.PositionChanged, AddressOf editposi '通知当前位置
            Me.TextEdit7.Text = String.Format("当前第{0}条记录  总记录数:{1}", Me.bm.Position + 1, Me.bm.Count)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    Private Sub editposi(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Position is zero-based: at position 0 with 5 rows, this shows record 1 of 5.
        Me.TextEdit7.Text = String.Format("当前第{0}条记录  总记录数:{1}", Me.bm.Position + 1, Me.bm.Count)
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Dim res As DialogResult
        res = MessageBox.Show("确定要删除此条记录吗?", "请确认", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If res = DialogResult.Yes Then
            Try

                ' The row is the one the binding shows, so a row still marked deleted after a failed
                ' update does not shift which record goes.
                CType(Me.bm.Current, DataRowView).Delete()
                Me.SqlDataAdapter1.Update(Me.DataSet11, "allotment")
                Me.SqlDataAdapter1.Fill(Me.DataSet11)
                MessageBox.Show("记录删除成功")
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub first_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles first.Click
        Me.bm.Position = 0
    End Sub

    Private Sub prev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prev.Click
        ' Neither end is checked here, because the binding manager keeps the position between 0
        ' and Count-1, so Prev on the first record stays there.
        Me.bm.Position = Me.bm.Position - 1
    End Sub

    Private Sub nextpo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nextpo.Click
        Me.bm.Position = Me.bm.Position + 1
    End Sub

    Private Sub last_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles last.Click
        Me.bm.Position = Me.bm.Count - 1
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Dim res As DialogResult
        res = MessageBox.Show("确定要保存对此条记录的编辑吗?", "请确认", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If res = DialogResult.Yes Then
            Try
                Dim row As DataRow
                ' Find looks up the primary key using TextEdit6, which row(7) also writes. If that
                ' text no longer matches a key, Find returns Nothing, BeginEdit throws, and the
                ' catch shows the message.
                row = DataSet11.allotment.Rows.Find(Me.TextEdit6.Text)
                row.BeginEdit()
                ' Columns are set by ordinal, so these ten assignments depend on the table's
                ' column order.
                row(0) = Me.TextEdit1.Text
                row(1) = Me.ComboBoxEdit1.Text
                row(2) = Me.ComboBoxEdit2.Text
                row(3) = Me.TextEdit2.Text
                row(4) = Me.TextEdit3.Text
                row(5) = Me.TextEdit4.Text
                row(6) = Me.TextEdit5.Text
                row(7) = Me.TextEdit6.Text
                row(8) = Me.DateEdit1.Text
                row(9) = Me.MemoExEdit1.Text
                row.EndEdit()
                Me.SqlDataAdapter1.Update(Me.DataSet11, "allotment")
                Me.SqlDataAdapter1.Fill(Me.DataSet11)
                MessageBox.Show("记录编辑成功")
            Catch ex As Exception
                MessageBox.Show("错误您可能编辑了为主键的家庭住址或许是" & ex.Message)
            End Try
        End If

    End Sub

End Class
