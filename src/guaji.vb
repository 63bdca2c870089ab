Public Class guaji

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' Cancel ends the whole application, not only this dialog.
        Application.Exit()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        If Trim(key1.Text) = "" Then
            MessageBox.Show("密码不能为空,请输入密码!", "错误", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf Trim(key1.Text) <> Trim(key2.Text) Then
            MessageBox.Show("两次输入的密码不一致,请重新确定密码并输入", "错误", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim ljgj As guaji1 = New guaji1
            ' guaji1 reads the password from this form's key1 when unlocking, so this form is
            ' hidden rather than closed.
            ljgj.setguaji(Me)
            ljgj.Show()
            Me.Hide()
        End If
    End Sub
End Class
