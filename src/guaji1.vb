Imports System.Runtime.InteropServices

Public Class guaji1
    ''' <summary>
    ''' Must be set through setguaji before the unlock button is clicked, or reading f.key1 fails on
    ''' Nothing.
    ''' </summary>
    Private f As guaji

    Public Declare Function ClipCursor Lib "user32" (ByRef Rect As Rectangle) As Integer
    Public Declare Function ClipCursor Lib "user32" (ByVal Rect As IntPtr) As Integer

    Public Sub setguaji(ByVal fr As Form)
        f = fr
    End Sub
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click

        ' Both sides are trimmed, so leading or trailing spaces never decide a match.
        If (Trim(key3.Text) <> Trim(f.key1.Text)) Then
            MessageBox.Show("密码错误,请注意大小写并重新输入!", "错误", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.key3.Text = ""
            Me.key3.Focus()
        Else
            ' Frees the mouse, then ends the message loop of this thread, which closes this form
            ' and the hidden guaji together.
            ClipCursor(IntPtr.Zero)
            Application.ExitThread()
        End If
    End Sub
    '屏蔽任务切换才用的API
    '进程服务
    Private Const RSP_SIMPLE_SERVICE = 1 '注册-进程隐藏
    Private Const RSP_UNREGISTER_SERVICE = 0 '取消-进程显示

    Private Declare Function GetCurrentProcessId Lib "kernel32" () As Integer
    Private Declare Function GetCurrentProcess Lib "kernel32" () As Integer
    Private Declare Function RegisterServiceProcess Lib "kernel32" (ByVal dwProcessID As Integer, ByVal dwType As Integer) As Integer '进程服务
    Private Declare Function EnableWindow Lib "user32" (ByVal hWnd As Integer, ByVal aBOOL As Integer) As Integer '屏蔽任务切换
    Private Declare Function IsWindowEnabled Lib "user32" (ByVal hWnd As Integer) As Integer '任务切换状态
    Private Declare Function GetMenu Lib "user32" (ByVal hWnd As Integer) As Integer
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer

    Private Declare Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfoA" _
    (ByVal uAction As Integer, ByVal uParam As Integer, ByVal lpvParam As String, ByVal fuWinIni As Integer) As Integer
    Dim TaskBarhWnd As Long
    Dim IsTaskBarEnabled, TaskBarMenuHwnd As Integer
    Private Sub guaji1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Rectangle is passed as a RECT, so its third and fourth fields are read as the right
        ' and bottom edges, not as a size. A 362x191 form at (500,300) gives (500,300,862,491).
        Dim screenclip As Rectangle = New Rectangle(Me.Location.X, Me.Location.Y, Me.Size.Width + Me.Location.X, Me.Size.Height + Me.Location.Y)
        ClipCursor(screenclip)
    End Sub
    '禁用任务栏
    Public Sub DisableTaskBar()
        TaskBarhWnd = FindWindow("Shell_traywnd", "")
        ' A zero handle means the taskbar was not found, and it is left alone.
        If TaskBarhWnd Then
            Dim status1 As Integer
            status1 = IsWindowEnabled(TaskBarhWnd)
            If status1 = 1 Then
                IsTaskBarEnabled = EnableWindow(TaskBarhWnd, 0)
            End If
        End If
    End Sub
    '拦截关闭窗口的系统命令
    Protected Overrides Sub WndProc(ByRef m As Message)
        Dim SC_CLOSE As Integer = &HF060
        Dim WM_SYSCOMMAND As Integer = &H112
        ' Only the close command is dropped, so Alt+F4 and the system menu cannot close the lock.
        ' All other messages pass on.
        If m.Msg = WM_SYSCOMMAND Then
            If m.WParam.ToInt32() = SC_CLOSE Then
                Exit Sub
            End If
        End If
        MyBase.WndProc(m)
    End Sub

    '屏蔽CTRL+ALT+DELETE
    Public Sub FastTaskSwitching(ByVal bEnabled As Boolean)
        Dim lp_Enabled As Long
        lp_Enabled = Not bEnabled
        SystemParametersInfo(97, lp_Enabled, 1, 0)
    End Sub

End Class
