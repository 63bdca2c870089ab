''' <summary>
''' Drives Form1 through its buttons and counts the dialogs that Dialogs records. The first test
''' puts a stub tools folder ahead of PATH and expects no dialog from any tool entry. It then points
''' PATH at a folder that does not exist and expects exactly one dialog for calc. The original PATH
''' is restored in Finally even if an assertion fails. The second test follows the lock from guaji
''' to guaji1, checking each message in order.
''' </summary>
Public Class WindowsTests

    <Fact>
    Public Sub ToolsStartFromThePathAndAMissingOneShowsItsError()
        Dim path As String = Environment.GetEnvironmentVariable("PATH")
        ' Climbs four levels from the test output folder to reach the stubs, so a deeper build
        ' folder would miss them.
        Dim tools As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/tools"))
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs()
            Try
                Environment.SetEnvironmentVariable("PATH", tools & IO.Path.PathSeparator & path)
                For Each entry In {"notepad", "calc", "clipbrd", "share", "wap", "managec"}
                    Ui.Click(main, entry)
                Next
                Assert.Empty(answers.Shown)
                Environment.SetEnvironmentVariable("PATH", "/nonexistent")
                Ui.Click(main, "calc")
                Assert.Single(answers.Shown)
            Finally
                Environment.SetEnvironmentVariable("PATH", path)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LockChecksThePasswords()
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs(DialogResult.Yes)
            Ui.Click(main, "BarButtonItem12")
            Assert.False(main.Visible)
            Dim setting As guaji = Application.OpenForms.OfType(Of guaji)().Single()
            ' This first click has both keys empty, which gives the second expected message.
            setting.SimpleButton1.PerformClick()
            setting.key1.Text = "abc"
            setting.key2.Text = "abd"
            ' The keys differ by one letter, which gives the third expected message.
            setting.SimpleButton1.PerformClick()
            setting.key2.Text = "abc"
            setting.SimpleButton1.PerformClick()
            Using lock As guaji1 = Application.OpenForms.OfType(Of guaji1)().Single()
                ' "ABC" differs from the stored "abc" only by case, so the unlock fails, clears
                ' key3 and keeps the lock open.
                lock.key3.Text = "ABC"
                lock.SimpleButton1.PerformClick()
                Assert.Equal("", lock.key3.Text)
                Assert.True(lock.Visible)
            End Using
            setting.Dispose()
            Assert.Equal({"使用挂机程序会退出本系统,是否确认使用挂机程序", "密码不能为空,请输入密码!", "两次输入的密码不一致,请重新确定密码并输入", "密码错误,请注意大小写并重新输入!"}, answers.Shown)
        End Using
    End Sub
End Class
