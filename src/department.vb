' Maintains the department table from one form. A radio group picks the mode: add (0), modify (1)
' or delete (2). The combo box lists existing names and the text box holds the new name. The save
' button branches on the mode, runs one parameterized statement through the nested Database class
' and reloads the combo on success. Modify and delete lock the radio group and show the cancel
' button until the action succeeds or is cancelled.
Imports System.Data.SqlClient
Partial Public Class department

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Fills the combo first. Mode 0 (add) needs no existing name, so the combo starts disabled.
    ''' </summary>
    Private Sub department_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fillcom()
        If RadioGroup1.SelectedIndex = 0 Then
            ComboBoxEdit1.Properties.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Only unlocks the mode choice. The combo and text box keep their contents until another mode
    ''' is picked, and that mode's change handler clears them.
    ''' </summary>
    Private Sub comcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comcancel.Click

        comcancel.Visible = False
        RadioGroup1.Enabled = True


    End Sub

    ''' <summary>
    ''' In modify mode the chosen name is copied into the text box as the starting point for
    ''' editing. The save handler later compares the two to detect that nothing changed.
    ''' </summary>
    Private Sub ComboBoxEdit1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEdit1.SelectedValueChanged
        If RadioGroup1.SelectedIndex = 1 Then

            TextEdit1.Text = ComboBoxEdit1.Text

        End If
    End Sub


    ''' <summary>
    ''' Reloads the names from column 0 of department. It runs at load and after each successful
    ''' change, and getCombox clears the old items first so entries are not doubled.
    ''' </summary>
    Sub fillcom()
        Dim db As New Database
        db.getCombox(ComboBoxEdit1, "select * from department ", 0)

    End Sub

    Private Sub RadioGroup1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioGroup1.SelectedIndexChanged
        Try


            ' Modify and delete lock the radio group so the mode cannot change mid-edit. Only a
            ' successful save or the cancel button unlocks it.
            If RadioGroup1.SelectedIndex = 1 OrElse RadioGroup1.SelectedIndex = 2 Then
                ComboBoxEdit1.Properties.Enabled = True
                RadioGroup1.Enabled = False
                comcancel.Visible = True
            Else
                ComboBoxEdit1.Properties.Enabled = False
            End If
            ' Both boxes are cleared on every mode change so a name picked in one mode is not
            ' carried into another.
            ComboBoxEdit1.Text = ""
            TextEdit1.Text = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Only the branch for the current mode acts. Each branch checks its input, then reports
    ''' success or failure from the Boolean returned by ExecuteCommand.
    ''' </summary>
    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            Dim db As New Database

            If RadioGroup1.SelectedIndex = 0 Then
                If Trim(TextEdit1.Text) = "" Then
                    MessageBox.Show("请您输入系别名称", "添加系别", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    TextEdit1.Focus()
                    Exit Sub
                End If
                ' On an exception ExecuteCommand shows the error and returns False, so the failure
                ' message follows the error message.
                If db.ExecuteCommand("insert into department values(@name)", New SqlParameter("@name", TextEdit1.Text.Trim)) Then
                    fillcom()
                    MessageBox.Show("系别名称添加成功", "添加系别", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    TextEdit1.Text = ""
                    ComboBoxEdit1.Text = ""
                Else

                    MessageBox.Show("系别名称添加失败", "添加系别", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If
            End If

            If RadioGroup1.SelectedIndex = 1 Then
                If Trim(ComboBoxEdit1.Text) = "" Then
                    MessageBox.Show("请选择要修改的系别名称", "修改系别", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    ComboBoxEdit1.Focus()
                    Exit Sub
                End If
                ' Both sides are trimmed, so " Math " against "Math" counts as unchanged and
                ' nothing is written.
                If Trim(TextEdit1.Text) = Trim(ComboBoxEdit1.Text) Then
                    MessageBox.Show("系别名称没有变动", "修改系别", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    TextEdit1.Focus()
                    Exit Sub

                End If
                If db.ExecuteCommand("update department set 系别= @newName where 系别=@oldName ", New SqlParameter("@newName", TextEdit1.Text.Trim()), New SqlParameter("@oldName", ComboBoxEdit1.Text.Trim())) Then
                    MessageBox.Show("系别名称修改成功", "修改系别", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    fillcom()
                    ComboBoxEdit1.Text = ""
                    TextEdit1.Text = ""
                    ' A successful modify unlocks the mode choice and hides cancel. Add mode never
                    ' locked them.
                    RadioGroup1.Enabled = True
                    comcancel.Visible = False
                Else
                    MessageBox.Show("系别名称修改失败", "修改系别", MessageBoxButtons.OK, MessageBoxIcon.Information)

                End If


            End If
            If RadioGroup1.SelectedIndex = 2 Then
                If Trim(ComboBoxEdit1.Text) = "" Then
                    MessageBox.Show("请选择要删除的系别", "删除系别", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ComboBoxEdit1.Focus()

                Else
                    ' The statement removes every row whose name matches, but success is reported
                    ' only when exactly one row was removed.
                    If db.ExecuteCommand("delete  from department where 系别=@name", New SqlParameter("@name", ComboBoxEdit1.Text.Trim)) Then

                        fillcom()
                        MessageBox.Show("系别名称删除成功", "删除系别", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ComboBoxEdit1.Text = ""
                        RadioGroup1.Enabled = True
                        comcancel.Visible = False
                    Else
                        MessageBox.Show("系别名称删除失败", "删除系别", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End If

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
    End Sub

    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each method opens and disposes its own connection, so no connection state is kept between
    ''' calls.
    ''' </summary>
    Public Class Database
        Public Sub New()
        End Sub

        Public Function ExecuteCommand(ByVal strSql As String) As Boolean
            Try
                Dim cmd As SqlCommand
                Using conn As SqlConnection = GetSqlConnection()
                    cmd = New SqlCommand(strSql, conn)
                    ' True only when exactly one row is affected. Zero rows, or two and more, give
                    ' False, as does an exception, because the function value is then never set.
                    ExecuteCommand = cmd.ExecuteNonQuery() = 1
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Function

        Public Function ExecuteCommand(ByVal strSql As String, ByVal ParamArray parameters() As SqlParameter) As Boolean
            Try
                Dim cmd As SqlCommand
                Using conn As SqlConnection = GetSqlConnection()
                    cmd = New SqlCommand(strSql, conn)
                    ' Called with no extra arguments, the array is empty rather than Nothing, so
                    ' this check covers an explicit Nothing.
                    If Not parameters Is Nothing Then
                        For Each p As SqlParameter In parameters
                            cmd.Parameters.Add(p)
                        Next
                    End If
                    ExecuteCommand = cmd.ExecuteNonQuery() = 1
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Function

        ''' <summary>
        ''' Returns True after filling and False after any error. The id argument picks the column
        ''' by position, and each value is trimmed before it is added.
        ''' </summary>
        Public Function getCombox(ByVal combox As DevExpress.XtraEditors.ComboBoxEdit, ByVal strSql As String, ByVal id As Integer) As Boolean
            Try
                ' Closing the connection also closes its reader, on an exception as well.
                Using conn As SqlConnection = GetSqlConnection()
                    Dim reader As SqlDataReader = New SqlCommand(strSql, conn).ExecuteReader()
                    ' Cleared only after the query has run, so a failed query leaves the old items
                    ' in place.
                    combox.Properties.Items.Clear()
                    While reader.Read()
                        combox.Properties.Items.Add(reader(id).ToString().Trim())
                    End While
                    reader.Close()
                End Using
                getCombox = True
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Function

        Public Shared Function GetSqlConnection() As SqlConnection
            Try
                ' Reads the "dormitory" entry from the application configuration. A missing entry
                ' makes this line throw.
                Dim conn As New SqlConnection(ConfigurationManager.ConnectionStrings("dormitory").ConnectionString)
                ' Returned already open, so callers run commands directly. Each caller owns the
                ' connection and disposes it with Using.
                conn.Open()
                GetSqlConnection = conn
            Catch ex As Exception
                ' The caller shows the error, once.
                Throw
            End Try
        End Function
    End Class
End Class
