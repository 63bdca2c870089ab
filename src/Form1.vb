' Main window of the program, holding the menu and tool-bar handlers. Most buttons open a new
' child form inside this window; others start Windows tools as separate processes, change the
' window's background picture, or end the program. Each click builds a fresh form instance, so
' clicking the same button twice opens two copies. The field exiting links the two exit buttons to
' Form1_Closing: they set it after the user confirms, so Application.Exit closes the window
' without asking a second time.
Option Strict Off
Imports System.ComponentModel

Public Class Form1
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The bitmap now shown as BackgroundImage. It is Nothing until a picture is first chosen and
    ''' is kept so the next change can dispose it.
    ''' </summary>
    Private mypic As Bitmap
    Private mypicname As String
    ''' <summary>
    ''' Set to True only by exit1 and BarButtonItem17 after an OK, and read only by Form1_Closing.
    ''' Nothing sets it back to False.
    ''' </summary>
    Private exiting As Boolean

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '请在 InitializeComponent() 调用后添加任何初始化代码

    End Sub

    Private Sub BarButtonItem14_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem14.ItemClick

    End Sub

    Private Sub department_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles department.ItemClick
        ' Setting MdiParent before Show makes the new form a child shown inside this window's
        ' client area rather than a separate top-level window.
        Dim frm As New department
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub allotment_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles allotment.ItemClick
        Dim frm As New allotment
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub browse_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles browse.ItemClick
        Dim frm As New browse
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub exit1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles exit1.ItemClick
        If MessageBox.Show("确定要退出本系统吗", "退出", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.OK Then

            ' Application.Exit closes this window, and Form1_Closing then asks no more.
            exiting = True
            System.Windows.Forms.Application.Exit()
        End If
    End Sub

    Private Sub notepad_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles notepad.ItemClick
        Try
            ' A bare program name is resolved by Windows through its search path. If the tool
            ' cannot be found or started, Process.Start throws, and the message box reports the
            ' error so the menu does not crash the program.
            Process.Start("notepad")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub calc_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles calc.ItemClick
        Try
            Process.Start("calc")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub wap_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles wap.ItemClick
        Try
            Process.Start("wab")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub share_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles share.ItemClick
        Try
            Process.Start("shrpubw")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub clipbrd_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles clipbrd.ItemClick
        Try
            Process.Start("clipbrd")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub managec_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles managec.ItemClick
        Try
            ' A .msc file is not an executable, so it opens through the shell's association for
            ' that file type; a failure lands in the same Catch.
            Process.Start("compmgmt.msc")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs for every close of the main window, including the title-bar button; OK ends the whole
    ''' application, Cancel keeps the window open. An exit already confirmed in the menu or tool bar
    ''' is not asked again.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If exiting OrElse MessageBox.Show("确定要退出本系统吗", "退出", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.OK Then
            ' The close goes on and the program ends with its main window; Application.Exit here
            ' would raise this event again and ask once more.
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub about_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles about.ItemClick
        Dim frm As New about
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub changebaimg_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles changebaimg.ItemClick

        With OpenFileDialog1
            .Title = "选取窗体背景图片"
            .CheckFileExists = True
            .CheckPathExists = True
            ' The filter holds three pairs and opens on the first, so only .bmp files are listed
            ' until the user switches the file type in the dialog.
            .Filter = "选择图像类型(*.bmp)|*.bmp|(*.jpg)|*.jpg|(*.gif)|*.gif"
            .FileName = ""
            .ShowDialog()
            mypicname = .FileName
        End With

        ' The dialog result is not read; FileName is emptied before the dialog opens, so an empty
        ' name is the sign that nothing was picked.
        If mypicname = "" Then
            MessageBox.Show("您没有选择图像", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Try
                ' A Bitmap built from a path keeps that file open for as long as the image is in
                ' use, so the one it replaces is disposed.
                Dim oldpic As Bitmap = mypic
                ' If the file cannot be read as an image, the constructor throws before mypic is
                ' assigned. The previous picture then stays on screen and is not disposed.
                mypic = New Bitmap(mypicname)
                Me.BackgroundImage = mypic
                ' The old bitmap is disposed only after BackgroundImage points at the new one, so
                ' the form never paints a disposed image.
                If Not oldpic Is Nothing Then oldpic.Dispose()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub

    Private Sub syshelp_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles syshelp.ItemClick
        MessageBox.Show("毕业设计系统帮助正在制作中", "制作中", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
    End Sub

    Private Sub namesearch_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles namesearch.ItemClick
        Dim frm As New search
        frm.MdiParent = Me
        ' The three search handlers differ only in the index passed to settab: 0, 1 or 2. The call
        ' comes before Show.
        frm.settab(0)
        frm.Show()
    End Sub

    Private Sub datesearch_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles datesearch.ItemClick
        Dim frm As New search
        frm.MdiParent = Me
        frm.settab(1)
        frm.Show()
    End Sub

    Private Sub floorsearch_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles floorsearch.ItemClick
        Dim frm As New search
        frm.MdiParent = Me
        frm.settab(2)
        frm.Show()
    End Sub

    Private Sub BarButtonItem17_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem17.ItemClick
        ' This repeats exit1: the confirmation, the flag set and Application.Exit all follow the
        ' same steps.
        If MessageBox.Show("确定要退出本系统吗", "退出", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.OK Then

            exiting = True
            System.Windows.Forms.Application.Exit()
        End If
    End Sub

    Private Sub BarButtonItem12_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem12.ItemClick
        ' No ends the handler and nothing changes.
        If MessageBox.Show("使用挂机程序会退出本系统,是否确认使用挂机程序", "请确认", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The guaji form gets no MdiParent, so it opens as its own top-level window.
            Dim frm As New guaji
            frm.Show()
            ' Hide does not raise Closing, so no exit prompt appears and this window stays loaded
            ' while hidden.
            Me.Hide()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub BarButtonItem1_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        ' Unlike the three search handlers above, this one calls no settab before Show.
        Dim frm As New search
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ' BarButtonItem2 and BarButtonItem3 both open a new edit form in the same way.
        Dim frm As New edit
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub BarButtonItem3_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Dim frm As New edit
        frm.MdiParent = Me
        frm.Show()
    End Sub
End Class
