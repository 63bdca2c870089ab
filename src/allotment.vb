' Collects one student's dormitory allotment on a form and saves it as one row of the allotment
' table. On load, the department dropdown is filled from the first column of every department row.
' Saving checks the required inputs in a fixed order, stops at the first blank one with a prompt
' and puts focus on it, then passes all ten values as SQL parameters to the nested Database
' helper. Each helper call opens its own connection from the "dormitory" connection string and
' disposes it before returning.
Imports System.Data.SqlClient
Public Class allotment
    ''' <summary>
    ''' Closes the form without saving; anything typed is discarded.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Column index 0 takes the first column of "select *", so this depends on the column order of
    ''' the department table. The dropdown's old items are replaced on each call.
    ''' </summary>
    Public Sub fillcom()

        Dim database As New Database
        database.getCombox(Me.ComboBoxEdit2, "select * from department ", 0)

    End Sub

    Private Sub allotment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillcom()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        Try
            Dim database As New Database
            ' Trim makes whitespace-only input count as blank, and the same trimmed text is what
            ' gets inserted.
            If Trim(Me.TextEdit1.Text) = "" Then
                MessageBox.Show("请您输入学生姓名", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.TextEdit1.Focus()
                Exit Sub
            End If

            If Trim(Me.ComboBoxEdit1.Text) = "" Then
                MessageBox.Show("请您选择学生性别", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.ComboBoxEdit1.Focus()
                Exit Sub
            End If
            If Trim(Me.ComboBoxEdit2.Text) = "" Then
                MessageBox.Show("请您选择学生所在系别", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.ComboBoxEdit2.Focus()
                Exit Sub
            End If


            If Trim(Me.TextEdit2.Text) = "" Then
                MessageBox.Show("请您输入学生所在专业", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.TextEdit2.Focus()
                Exit Sub
            End If

            If Trim(Me.TextEdit3.Text) = "" Then
                MessageBox.Show("请您输入学生所在楼层号", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.TextEdit3.Focus()
                Exit Sub
            End If

            If Trim(Me.TextEdit4.Text) = "" Then
                MessageBox.Show("请您输入学生所在宿舍房间", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.TextEdit4.Focus()
                Exit Sub
            End If

            If Trim(Me.TextEdit5.Text) = "" Then
                MessageBox.Show("请您输入学生家庭住址", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.TextEdit5.Focus()
                Exit Sub
            End If

            ' The date is checked and sent as display text, so converting it to a date is left to
            ' SQL Server.
            If Trim(Me.DateEdit1.Text) = "" Then
                MessageBox.Show("请您输入学生入住日期", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.DateEdit1.Focus()
                Exit Sub
            End If

            ' TextEdit6 has no check here, so an empty string can be inserted for its parameter.
            If Trim(Me.MemoExEdit1.Text) = "" Then
                MessageBox.Show("请您注明学生交费情况", "提示", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Me.MemoExEdit1.Focus()
                Exit Sub
            End If

            '数据有效性检验完毕
            If database.ExecuteCommand("insert into allotment(姓名,性别,系别,专业,楼层号,宿舍房间,床位编号,家庭住址,入住日期,交费情况) values(@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10)", New SqlParameter() { _
                    New SqlParameter("@p1", Me.TextEdit1.Text.Trim()), New SqlParameter("@p2", Me.ComboBoxEdit1.Text.Trim()), _
                    New SqlParameter("@p3", Me.ComboBoxEdit2.Text.Trim()), New SqlParameter("@p4", Me.TextEdit2.Text.Trim()), _
                    New SqlParameter("@p5", Me.TextEdit3.Text.Trim()), New SqlParameter("@p6", Me.TextEdit4.Text.Trim()), _
                    New SqlParameter("@p7", Me.TextEdit5.Text.Trim()), New SqlParameter("@p8", Me.TextEdit6.Text.Trim()), _
                    New SqlParameter("@p9", Me.DateEdit1.Text.Trim()), New SqlParameter("@p10", Me.MemoExEdit1.Text.Trim())}) Then
                ' Success means exactly one row was inserted. When the helper hits an exception it
                ' shows that message first and returns False, so the user then also sees the
                ' failure box below.
                MessageBox.Show("数据保存成功", "保存数据", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("数据保存失败", "保存数据", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As Exception

            ' Reached only by exceptions the helper does not catch itself, such as those raised
            ' while reading the controls or building the parameters.
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Me.TextEdit1.Text = ""
        Me.ComboBoxEdit1.Text = ""
        Me.ComboBoxEdit2.Text = ""
        Me.TextEdit2.Text = ""
        Me.TextEdit3.Text = ""
        Me.TextEdit4.Text = ""
        Me.TextEdit5.Text = ""
        Me.TextEdit6.Text = ""
        Me.MemoExEdit1.Text = ""
    End Sub


    ''' <summary>
    ''' Every call opens a fresh connection and closes it again; errors are shown in a message box
    ''' and the function returns False instead of throwing. GetSqlConnection alone hands its error
    ''' to the caller.
    ''' </summary>
    Public Class Database
        ''' <summary>
        ''' The result is True only when exactly one row is affected, so zero or several rows give
        ''' False. After the Catch the function has no Return, so Visual Basic returns the default
        ''' False.
        ''' </summary>
        Public Function ExecuteCommand(ByVal strSql As String) As Boolean
            Try
                Using sqlcon As SqlConnection = GetSqlConnection()

                    Dim sqlcom As New SqlCommand(strSql, sqlcon)

                    Return (sqlcom.ExecuteNonQuery() = 1)
                End Using


            Catch ex As Exception

                MessageBox.Show(ex.Message)

            End Try

        End Function

        ''' <summary>
        ''' The array's parameters join this command's collection. A SqlParameter already held by
        ''' another collection makes AddRange throw, so each call needs fresh parameter objects.
        ''' </summary>
        Public Function ExecuteCommand(ByVal strSql As String, ByVal parameters() As SqlParameter) As Boolean
            Try
                Using sqlcon As SqlConnection = GetSqlConnection()

                    Dim sqlcom As New SqlCommand(strSql, sqlcon)
                    sqlcom.Parameters.AddRange(parameters)

                    Return (sqlcom.ExecuteNonQuery() = 1)
                End Using

            Catch ex As Exception

                MessageBox.Show(ex.Message)

            End Try

        End Function

        ''' <summary>
        ''' Items are cleared before the first row is read, so a failure partway through leaves the
        ''' list empty or partly filled. id is a zero-based column ordinal, and a NULL value becomes
        ''' an empty item through DBNull.ToString.
        ''' </summary>
        Public Function getCombox(ByVal combox As DevExpress.XtraEditors.ComboBoxEdit, ByVal strSql As String, ByVal id As Integer) As Boolean
            Try
                ' Closing the connection also closes its reader, on an exception as well.
                Using sqlcon As SqlConnection = GetSqlConnection()
                    Dim sdr As SqlDataReader = (New SqlCommand(strSql, sqlcon)).ExecuteReader()
                    combox.Properties.Items.Clear()

                    While sdr.Read()

                        combox.Properties.Items.Add(sdr.Item(id).ToString().Trim())

                    End While
                    ' The reader is closed before the Using block disposes the connection on the
                    ' normal path.
                    sdr.Close()
                End Using
                Return True

            Catch ex As Exception

                MessageBox.Show(ex.Message)

            End Try

        End Function

        ''' <summary>
        ''' The returned connection is already open, and the caller must dispose it. A missing
        ''' "dormitory" entry makes the ConnectionString lookup throw, and that exception reaches
        ''' the caller like an Open failure.
        ''' </summary>
        Public Shared Function GetSqlConnection() As SqlConnection
            Try
                Dim SqlCon As New SqlConnection(ConfigurationManager.ConnectionStrings("dormitory").ConnectionString)
                SqlCon.Open()
                Return SqlCon
            Catch ex As Exception

                ' The caller shows the error, once.
                Throw

            End Try

        End Function
    End Class
End Class
