''' <summary>
''' Ways into the main window as a user finds it: its menu and tool bar entries.
''' </summary>
Public Module Ui
    Public Function MainWindow() As Form1
        Dim main As New Form1
        main.Show()
        Return main
    End Function

    Public Function Entries(ByVal form As Form) As List(Of ToolStripItem)
        Dim found As New List(Of ToolStripItem)
        For Each strip As ToolStrip In form.Controls.Cast(Of Control)().SelectMany(Function(c) c.Controls.OfType(Of ToolStrip)())
            AddEntries(found, strip.Items)
        Next
        Return found
    End Function

    Private Sub AddEntries(ByVal found As List(Of ToolStripItem), ByVal items As ToolStripItemCollection)
        For Each item As ToolStripItem In items
            found.Add(item)
            If TypeOf item Is ToolStripMenuItem Then AddEntries(found, CType(item, ToolStripMenuItem).DropDownItems)
        Next
    End Sub

    ''' <summary>Clicks the menu entry named so, or the tool bar button where no menu has it.</summary>
    Public Sub Click(ByVal form As Form, ByVal name As String)
        Dim named = Entries(form).Where(Function(item) item.Name = name)
        named.OrderBy(Function(item) If(TypeOf item Is ToolStripMenuItem, 0, 1)).First().PerformClick()
    End Sub

    ''' <summary>Clicks an entry and returns the child window of type T that it opened.</summary>
    Public Function Open(Of T As Form)(ByVal main As Form1, ByVal entry As String) As T
        Click(main, entry)
        Return main.MdiChildren.OfType(Of T)().Last()
    End Function
End Module
