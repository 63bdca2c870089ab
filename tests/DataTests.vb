<Collection("database")>
Public Class DepartmentTests

    <Fact>
    Public Sub AddModifyAndDeleteDepartments()
        StandInDatabase.Reset({})
        ' Counted after Reset, whose pooled connection is by then already open, so an equal count
        ' at the end means the window gave back every connection it opened instead of leaking one.
        Dim connections As Integer = StandInDatabase.OpenConnections()
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs()
            Dim form = Ui.Open(Of department)(main, "department")
            ' A new department window starts in the first mode, adding, where the name list is
            ' disabled.
            Assert.Equal(0, form.RadioGroup1.SelectedIndex)
            Assert.False(form.ComboBoxEdit1.Enabled)
            ' In adding mode each click of SimpleButton2 inserts the typed name, and the list must
            ' then show both names in the order they were added.
            For Each name In {"计算机系", "外语系"}
                form.TextEdit1.Text = name
                form.SimpleButton2.PerformClick()
            Next
            Assert.Equal({"计算机系", "外语系"}, form.ComboBoxEdit1.Properties.Items.Cast(Of String)())

            ' Choosing the second mode locks the mode choice until that change is saved or
            ' cancelled.
            form.RadioGroup1.SelectedIndex = 1
            Assert.False(form.RadioGroup1.Enabled)
            ' Picking the second list entry copies its name into the text box, ready to be
            ' changed.
            form.ComboBoxEdit1.SelectedIndex = 1
            Assert.Equal("外语系", form.TextEdit1.Text)
            form.TextEdit1.Text = "英语系"
            form.SimpleButton2.PerformClick()
            Assert.True(form.RadioGroup1.Enabled)

            ' The third mode deletes the name picked in the list, here 计算机系, so only the renamed
            ' entry is left.
            form.RadioGroup1.SelectedIndex = 2
            form.ComboBoxEdit1.SelectedIndex = 0
            form.SimpleButton2.PerformClick()

            ' No answers were queued, so Dialogs closed each message with OK; there is one message
            ' per click, in click order.
            Assert.Equal({"系别名称添加成功", "系别名称添加成功", "系别名称修改成功", "系别名称删除成功"}, answers.Shown)
            Assert.Equal({"英语系"}, StandInDatabase.Rows("select * from department").Select(Function(r) r(0)))
            Assert.Equal(connections, StandInDatabase.OpenConnections())
        End Using
    End Sub

    <Fact>
    Public Sub EmptyUnchangedAndDuplicateNamesAreRefused()
        ' One existing name, so adding it again is a duplicate.
        StandInDatabase.Reset({"数学系"})
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs()
            Dim form = Ui.Open(Of department)(main, "department")
            ' A name of only spaces counts as empty and brings up the enter-a-name prompt.
            form.TextEdit1.Text = "  "
            form.SimpleButton2.PerformClick()
            form.TextEdit1.Text = "数学系"
            form.SimpleButton2.PerformClick()
            ' Modify mode with the first entry picked and its text left as it was, so nothing has
            ' changed.
            form.RadioGroup1.SelectedIndex = 1
            form.ComboBoxEdit1.SelectedIndex = 0
            form.SimpleButton2.PerformClick()

            Assert.Equal("请您输入系别名称", answers.Shown(0))
            ' The duplicate add raises two messages, first one mentioning the department name and
            ' then the add-failed message, which makes the no-change message the fourth.
            Assert.Contains("系别", answers.Shown(1))
            Assert.Equal({"系别名称添加失败", "系别名称没有变动"}, answers.Shown.Skip(2))
            Assert.Equal(1, StandInDatabase.Rows("select * from department").Count)

            ' Cancel leaves modify mode: the mode choice unlocks and the cancel button hides
            ' again.
            form.comcancel.PerformClick()
            Assert.True(form.RadioGroup1.Enabled)
            Assert.False(form.comcancel.Visible)
        End Using
    End Sub
End Class

<Collection("database")>
Public Class AllotmentTests

    ''' <summary>
    ''' Both lists take their first entry, which ends up as the second and third columns of the
    ''' saved row; the date is never set, so it stays at whatever DateEdit1 shows.
    ''' </summary>
    Private Shared Sub Fill(ByVal form As allotment, ByVal name As String, ByVal address As String)
        form.TextEdit1.Text = name
        form.ComboBoxEdit1.SelectedIndex = 0
        form.ComboBoxEdit2.SelectedIndex = 0
        form.TextEdit2.Text = "英语"
        form.TextEdit3.Text = "3"
        form.TextEdit4.Text = "301"
        form.TextEdit5.Text = "1"
        form.TextEdit6.Text = address
        form.MemoExEdit1.Text = "已交"
    End Sub

    <Fact>
    Public Sub SavesStudentsWithTheirRooms()
        StandInDatabase.Reset({"英语系", "数学系"})
        Dim connections As Integer = StandInDatabase.OpenConnections()
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs()
            Dim form = Ui.Open(Of allotment)(main, "allotment")
            ' The department list mirrors the department table, in the order Reset inserted the
            ' rows.
            Assert.Equal({"英语系", "数学系"}, form.ComboBoxEdit2.Properties.Items.Cast(Of String)())
            Fill(form, "张三", "北京市海淀区")
            form.SimpleButton1.PerformClick()
            Fill(form, "李四", "上海市浦东新区")
            form.SimpleButton1.PerformClick()

            Assert.Equal({"数据保存成功", "数据保存成功"}, answers.Shown)
            Dim rows = StandInDatabase.Rows("select * from allotment")
            ' Columns come back in the order Fill sets the inputs, and the date column is compared
            ' with DateEdit1's own text.
            Assert.Equal({"张三", "男", "英语系", "英语", "3", "301", "1", "北京市海淀区", form.DateEdit1.Text, "已交"}, rows(0))
            Assert.Equal("李四", rows(1)(0))
            Assert.Equal(connections, StandInDatabase.OpenConnections())
        End Using
    End Sub

    <Fact>
    Public Sub EmptyNameAndSecondAddressAreRefusedAndClearEmptiesTheFields()
        StandInDatabase.Reset({"英语系"})
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs()
            Dim form = Ui.Open(Of allotment)(main, "allotment")
            ' A single space counts as no name: the prompt appears and nothing is written.
            Fill(form, " ", "北京市海淀区")
            form.SimpleButton1.PerformClick()
            Assert.Empty(StandInDatabase.Rows("select * from allotment"))
            Fill(form, "张三", "北京市海淀区")
            form.SimpleButton1.PerformClick()
            ' This address is the same as 张三's, so the save is refused with a message naming the
            ' home address, followed by the save-failed message.
            Fill(form, "李四", "北京市海淀区")
            form.SimpleButton1.PerformClick()

            Assert.Equal("请您输入学生姓名", answers.Shown(0))
            Assert.Equal("数据保存成功", answers.Shown(1))
            Assert.Contains("家庭住址", answers.Shown(2))
            Assert.Equal("数据保存失败", answers.Shown(3))
            Assert.Equal({"张三"}, StandInDatabase.Rows("select 姓名 from allotment").Select(Function(r) r(0)))

            ' SimpleButton3 clears the form, including the text of the department list, not only
            ' the text boxes.
            form.SimpleButton3.PerformClick()
            Assert.True({form.TextEdit1.Text, form.ComboBoxEdit2.Text, form.TextEdit6.Text, form.MemoExEdit1.Text}.All(Function(text) text = ""))
        End Using
    End Sub
End Class

<Collection("database")>
Public Class RecordTests
    ''' <summary>
    ''' Ten values per student in the allotment table's column order, with dates as month/day/year
    ''' text; Reset inserts them as given, with no department rows.
    ''' </summary>
    Private Shared ReadOnly Zhang() As String = {"张三", "男", "英语系", "英语", "3", "301", "1", "北京市海淀区", "01/22/2004", "已交"}
    Private Shared ReadOnly Li() As String = {"李四", "男", "数学系", "数学", "4", "402", "2", "上海市浦东新区", "09/01/2005", "未交"}
    Private Shared ReadOnly Wang() As String = {"王三", "女", "数学系", "数学", "4", "403", "1", "广州市天河区", "09/01/2005", "已交"}

    <Fact>
    Public Sub EditMovesThroughTheRecords()
        StandInDatabase.Reset({}, Zhang, Li, Wang)
        Using main As Form1 = Ui.MainWindow()
            Dim form = Ui.Open(Of edit)(main, "BarButtonItem2")
            ' TextEdit7 shows the one-based position and the total, and records appear in the
            ' order they were inserted.
            Assert.Equal("当前第1条记录  总记录数:3", form.TextEdit7.Text)
            Assert.Equal("张三", form.TextEdit1.Text)
            ' nextpo moves to 李四, which is checked here through the address box.
            form.nextpo.PerformClick()
            Assert.Equal("上海市浦东新区", form.TextEdit6.Text)
            form.last.PerformClick()
            Assert.Equal("当前第3条记录  总记录数:3", form.TextEdit7.Text)
            Assert.Equal("王三", form.TextEdit1.Text)
            form.prev.PerformClick()
            Assert.Equal("李四", form.TextEdit1.Text)
            form.first.PerformClick()
            Assert.Equal("当前第1条记录  总记录数:3", form.TextEdit7.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EditSavesAChangedFieldAndDeletesARecord()
        StandInDatabase.Reset({}, Zhang, Li)
        ' The queued answers are Yes to the save confirmation, OK to the success message and Yes
        ' to the delete confirmation; the final message falls back to OK.
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs(DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
            Dim form = Ui.Open(Of edit)(main, "BarButtonItem3")
            form.MemoExEdit1.Text = "未交"
            form.SimpleButton2.PerformClick()
            Assert.Equal({"张三", "未交"}, StandInDatabase.Rows("select 姓名, 交费情况 from allotment where 姓名 = '张三'")(0))
            form.nextpo.PerformClick()
            form.SimpleButton1.PerformClick()
            Assert.Equal({"确定要保存对此条记录的编辑吗?", "记录编辑成功", "确定要删除此条记录吗?", "记录删除成功"}, answers.Shown)
            Assert.Equal({"张三"}, StandInDatabase.Rows("select 姓名 from allotment").Select(Function(r) r(0)))
        End Using
    End Sub

    <Fact>
    Public Sub DeleteAfterAFailedDeleteTakesTheRecordShown()
        StandInDatabase.Reset({}, Zhang, Li, Wang)
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs(DialogResult.Yes, DialogResult.OK, DialogResult.Yes)
            Dim form = Ui.Open(Of edit)(main, "BarButtonItem2")
            ' Someone else removes the first record, so deleting it here fails and it stays marked.
            StandInDatabase.Reset({}, Li, Wang)
            ' Confirms deleting 张三, whose row is already gone from the table.
            form.SimpleButton1.PerformClick()
            form.last.PerformClick()
            Assert.Equal("王三", form.TextEdit1.Text)
            form.SimpleButton1.PerformClick()
            Assert.Equal("李四", form.TextEdit1.Text)
            ' The view counts only 李四: the 张三 row from the failed delete stays out of it, and the
            ' second delete removed 王三, the record on screen, rather than acting on the row the
            ' failed delete left.
            Assert.Equal(1, form.BindingContext(form.DataSet11, "allotment").Count)
        End Using
    End Sub

    <Fact>
    Public Sub BrowseListsEveryRecord()
        StandInDatabase.Reset({}, Zhang, Li)
        Using main As Form1 = Ui.MainWindow()
            Dim form = Ui.Open(Of browse)(main, "browse")
            Dim grid = form.DataGridView1
            ' Two rows for two records, so the grid adds no empty row for new entries.
            Assert.Equal(2, grid.Rows.Count)
            ' All ten cells of the second row read as the text Reset stored, in the same order.
            Assert.Equal(Li, Enumerable.Range(0, 10).Select(Function(c) grid.Rows(1).Cells(c).Value.ToString()))
        End Using
    End Sub

    <Fact>
    Public Sub PrintingPutsTheColumnNamesAndEachRecordOnThePage()
        StandInDatabase.Reset({}, Zhang, Li)
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs()
            Dim form = Ui.Open(Of browse)(main, "browse")
            ' The preview controller renders pages to images instead of sending them to a printer,
            ' so the page can be inspected.
            Dim pages As New Drawing.Printing.PreviewPrintController
            form.PrintDocument1.PrintController = pages
            form.SimpleButton1.PerformClick()
            ' Exactly one dialog opens while printing.
            Assert.Single(answers.Shown)
            ' One page with three lines of ink: the header of column names and one line per
            ' record.
            Assert.Equal(3, InkLines(pages.GetPreviewPageInfo().Single().Image))
        End Using
    End Sub

    ''' <summary>How many lines of text a page holds: runs of pixel rows with ink in them.</summary>
    Private Shared Function InkLines(ByVal page As Image) As Integer
        ' Drawn into a Bitmap so that single pixels can be read with GetPixel.
        Dim bitmap As New Bitmap(page)
        Dim lines As Integer = 0
        Dim inLine As Boolean = False
        For y As Integer = 0 To bitmap.Height - 1
            Dim row As Integer = y
            ' A pixel row has ink when any pixel is darker than half brightness, and a line starts
            ' at each inked row whose row above had none; rows blank, ink, ink, blank, ink
            ' therefore count as 2.
            Dim ink As Boolean = Enumerable.Range(0, bitmap.Width).Any(Function(x) bitmap.GetPixel(x, row).GetBrightness() < 0.5)
            If ink AndAlso Not inLine Then lines += 1
            inLine = ink
        Next
        Return lines
    End Function

    <Fact>
    Public Sub SearchFindsByPartOfTheNameByDateAndByFloor()
        StandInDatabase.Reset({}, Zhang, Li, Wang)
        Using main As Form1 = Ui.MainWindow()
            Dim form = Ui.Open(Of search)(main, "namesearch")
            ' Reads the first column, the name, of each result row, and is called again after
            ' every search.
            Dim found = Function() form.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(0).Value.ToString()).ToArray()
            ' Part of a name: both names containing 三 match, in insertion order.
            form.TextEdit1.Text = "三"
            form.SimpleButton1.PerformClick()
            Assert.Equal({"张三", "王三"}, found())
            form.TabControl1.SelectedIndex = 1
            ' 李四 and 王三 share this move-in date.
            form.DateEdit1.EditValue = New Date(2005, 9, 1)
            form.SimpleButton2.PerformClick()
            Assert.Equal({"李四", "王三"}, found())
            form.TabControl1.SelectedIndex = 2
            ' The floor is the fifth column, and only 张三 has 3 there.
            form.TextEdit2.Text = "3"
            form.SimpleButton3.PerformClick()
            Assert.Equal({"张三"}, found())
        End Using
    End Sub

    <Fact>
    Public Sub SearchWithAnEmptyInputSaysWhatIsMissing()
        StandInDatabase.Reset({}, Zhang)
        Using main As Form1 = Ui.MainWindow(), answers As New Dialogs()
            Dim form = Ui.Open(Of search)(main, "floorsearch")
            For Each tab As Integer In {0, 1, 2}
                form.TabControl1.SelectedIndex = tab
                ' Each tab page must hold exactly one Button, its search button, or Single throws.
                form.TabControl1.SelectedTab.Controls.OfType(Of Button)().Single().PerformClick()
            Next
            Assert.Equal({"请您输入学生姓名", "请您输入学生入住日期", "请您输入学生所在楼层号"}, answers.Shown)
            ' 张三 exists, yet the grid stays empty, so no search ran on empty input.
            Assert.Equal(0, form.DataGridView1.Rows.Count)
        End Using
    End Sub
End Class
