<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MainWindowTests

    <Fact>
    Public Sub MenusHoldTheirEntriesAndShortcuts()
        Using main As Form1 = Ui.MainWindow()
            Dim menu As MenuStrip = main.MainMenuStrip
            ' Maps each top menu's text to the texts of its entries; OfType drops separators and
            ' any other non-menu items from the lists.
            Dim captions = menu.Items.Cast(Of ToolStripMenuItem)().ToDictionary(Function(m) m.Text, Function(m) m.DropDownItems.OfType(Of ToolStripMenuItem)().Select(Function(i) i.Text).ToArray())
            Assert.Equal({"操作(&O)", "记录(&D)", "工具(&T)", "帮助(&H)"}, captions.Keys.ToArray())
            Assert.Equal({"系别管理(&D)", "分配宿舍(&A)", "选择背景图片", "退出系统"}, captions("操作(&O)"))
            Assert.Equal({"浏览/打印(&E)", "查询(&S)", "编辑"}, captions("记录(&D)"))
            Assert.Equal({"记事本(&N)", "计算器(&C)", "剪贴簿查看器(&P)", "共享文件夹(&S)", "通讯簿(&W)", "计算机管理(&M)", "挂机(&H)"}, captions("工具(&T)"))
            Assert.Equal({"系统帮助", "关于"}, captions("帮助(&H)"))

            ' Entries walks nested drop-downs too, so shortcuts are gathered from every level, and
            ' exactly six entries carry one.
            Dim shortcuts = Ui.Entries(main).OfType(Of ToolStripMenuItem)().Where(Function(i) i.ShortcutKeys <> Keys.None).ToDictionary(Function(i) i.Name, Function(i) i.ShortcutKeys)
            Assert.Equal(Keys.Control Or Keys.M, shortcuts("department"))
            Assert.Equal(Keys.Control Or Keys.E, shortcuts("BarButtonItem2"))
            Assert.Equal(6, shortcuts.Count)

            Dim status = Ui.Entries(main).OfType(Of ToolStripStatusLabel)().Select(Function(l) l.Text)
            ' The status labels are compared in strip order.
            Assert.Equal({"Ready", "学生宿舍楼管理系统"}, status)
            Assert.Contains(Ui.Entries(main), Function(i) TypeOf i Is ToolStripButton AndAlso i.Text = "查询" AndAlso i.ToolTipText = "查询")
        End Using
    End Sub

    <Fact>
    Public Sub AboutOpensAsAChildAndItsButtonClosesIt()
        Using main As Form1 = Ui.MainWindow()
            Dim child = Ui.Open(Of about)(main, "about")
            Assert.True(child.Visible)
            child.SimpleButton1.PerformClick()
            Assert.Empty(main.MdiChildren.OfType(Of about)())
        End Using
    End Sub

    <Fact>
    Public Sub EachSearchEntryOpensItsTab()
        Using main As Form1 = Ui.MainWindow()
            ' Each entry opens a search window of its own, and BarButtonItem1 lands on the name
            ' tab just as namesearch does.
            For Each entry In {"namesearch", "datesearch", "floorsearch", "BarButtonItem1"}
                Ui.Click(main, entry)
            Next
            ' MdiChildren lists the windows in the order they were opened, one per click.
            Dim tabs = main.MdiChildren.OfType(Of search)().Select(Function(f) f.TabControl1.SelectedTab.Text)
            Assert.Equal({"按姓名查询", "按入住日期查询", "按楼层号查询", "按姓名查询"}, tabs)
        End Using
    End Sub

    <Fact>
    Public Sub HelpShowsItsMessage()
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs()
            Ui.Click(main, "syshelp")
            Assert.Equal({"毕业设计系统帮助正在制作中"}, answers.Shown)
        End Using
    End Sub

    <Fact>
    Public Sub CancelledPictureChoiceSaysSoAndKeepsTheBackground()
        ' Cancel answers the picture file dialog, which is recorded by its title; the message that
        ' follows gets OK.
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs(DialogResult.Cancel)
            Dim before As Image = main.BackgroundImage
            Ui.Click(main, "changebaimg")
            Assert.Equal({"选取窗体背景图片", "您没有选择图像"}, answers.Shown)
            Assert.Same(before, main.BackgroundImage)
        End Using
    End Sub

    <Fact>
    Public Sub ExitPromptCancelKeepsTheWindow()
        ' One Cancel each for the exit menu entry, the tool bar button and the window's own close.
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs(DialogResult.Cancel, DialogResult.Cancel, DialogResult.Cancel)
            Ui.Click(main, "exit1")
            Ui.Click(main, "BarButtonItem17")
            main.Close()
            Assert.Equal(3, answers.Shown.Count)
            Assert.True(answers.Shown.All(Function(text) text = "确定要退出本系统吗"))
            Assert.True(main.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingTheWindowAsksOnceAndOkCloses()
        ' Only the OK is used: a second prompt would take the Cancel and appear as a second entry
        ' in Shown.
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs(DialogResult.OK, DialogResult.Cancel)
            main.Close()
            Assert.Equal({"确定要退出本系统吗"}, answers.Shown)
            ' Once the prompt allows it, Close disposes a window that was opened with Show.
            Assert.True(main.IsDisposed)
        End Using
    End Sub
End Class
