' Stand-in for the DevExpress bar library, which no registry here serves. It holds only the types
' and members that the program calls and builds the bars from Windows Forms strips: the main menu
' bar as a MenuStrip, the status bar as a StatusStrip and any other bar as a ToolStrip.
Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        Top
        Bottom
    End Enum

    Public Enum BarCanDockStyle
        Bottom
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        CaptionGlyph
    End Enum

    Public Enum BarLinkUserDefines
        PaintStyle
    End Enum

    Public Enum BarStaticItemSize
        None
        Spring
    End Enum

    ''' <summary>
    ''' The event arguments carry nothing in this stub. DevExpress's ItemClickEventArgs has an Item
    ''' property that gives the clicked item. Handlers here can use only the sender, which is the
    ''' BarItem raising the event.
    ''' </summary>
    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    Public Class BarShortcut
        Friend ReadOnly Key As Keys

        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class BarItem
        Public Property Caption As String
        Public Property Hint As String
        Public Property Id As Integer
        Public Property ImageIndex As Integer = -1
        Public Property ItemShortcut As BarShortcut
        Public Property Name As String

        Public Event ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Friend Sub OnClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent ItemClick(Me, New ItemClickEventArgs)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property AutoSize As BarStaticItemSize
        Public Property Border As DevExpress.XtraEditors.Controls.BorderStyles
        Public Property TextAlignment As StringAlignment
        Public Property Width As Integer
    End Class

    ''' <summary>
    ''' One appearance of an item on a bar or in a sub item; beginGroup puts a separator before it.
    ''' </summary>
    Public Class LinkPersistInfo
        Friend ReadOnly Item As BarItem
        Friend ReadOnly BeginGroup As Boolean

        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub

        ''' <summary>
        ''' userDefines and paintStyle are ignored here, so the link looks however its strip draws
        ''' it. In DevExpress, a link whose userDefines name PaintStyle takes the given paint style.
        ''' </summary>
        Public Sub New(ByVal userDefines As BarLinkUserDefines, ByVal item As BarItem, ByVal paintStyle As BarItemPaintStyle)
            Me.Item = item
        End Sub

        ''' <summary>
        ''' Only item and beginGroup are kept. Caption, visible, width and glyph are ignored here,
        ''' while DevExpress applies those that userDefines name to the link.
        ''' </summary>
        Public Sub New(ByVal userDefines As BarLinkUserDefines, ByVal item As BarItem, ByVal caption As String, ByVal beginGroup As Boolean, ByVal visible As Boolean, ByVal recent As Boolean, ByVal width As Integer, ByVal glyph As Object, ByVal paintStyle As BarItemPaintStyle)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class BarOptions
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
        Public Property AllowQuickCustomization As Boolean
        Public Property DrawDragBorder As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property CanDockStyle As BarCanDockStyle
        Public Property Text As String
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public ReadOnly Property OptionsBar As New BarOptions
    End Class

    ''' <summary>
    ''' The area along one edge of the form that holds the bars docked there.
    ''' </summary>
    Public Class BarDockControl
        Inherits Panel

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            AddHandler e.Control.SizeChanged, AddressOf FitStrips
            FitStrips(Me, e)
        End Sub

        ''' <summary>Keeps the height to that of the strips inside.</summary>
        Private Sub FitStrips(ByVal sender As Object, ByVal e As EventArgs)
            Height = Controls.Cast(Of Control)().Sum(Function(strip) strip.Height)
        End Sub
    End Class

    Public Class BarProperties
        Public Property AllowLinkLighting As Boolean
    End Class

    Public Class BarAndDockingController
        Inherits Component
        Implements ISupportInitialize

        Public Property PaintStyleName As String
        Public ReadOnly Property PropertiesBar As New BarProperties

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property Items As New List(Of BarItem)
        ''' <summary>Added in the order top, bottom, left, right.</summary>
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property Controller As BarAndDockingController
        Public Property Form As Form
        Public Property Images As ImageList
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer
        Public Property ToolTipController As DevExpress.Utils.ToolTipController

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Builds the strips once the designer has set up every bar. Within a dock control a strip
        ''' added later docks further out, so the bars go in from the highest DockRow down.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Dim edges() As DockStyle = {DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right}
            For i As Integer = 0 To DockControls.Count - 1
                DockControls(i).Dock = edges(i)
                DockControls(i).Size = Size.Empty
            Next
            ' DockCol is never read. Each bar becomes a strip docked across the full width of its
            ' edge, one row per bar. DevExpress places bars that share a DockRow side by side in
            ' DockCol order.
            For Each bar As Bar In Bars.OrderByDescending(Function(b) b.DockRow)
                Dim strip As ToolStrip
                If bar Is MainMenu Then
                    strip = New MenuStrip
                    Form.MainMenuStrip = CType(strip, MenuStrip)
                ElseIf bar Is StatusBar Then
                    strip = New StatusStrip
                Else
                    strip = New ToolStrip
                End If
                strip.Text = bar.Text
                strip.Dock = DockStyle.Top
                If TypeOf strip Is StatusStrip Then
                    ' Spring items share out the width only in a table layout, which would grow
                    ' the strip past its usual height.
                    strip.LayoutStyle = ToolStripLayoutStyle.Table
                    strip.AutoSize = False
                End If
                AddLinks(strip.Items, bar.LinksPersistInfo, bar Is MainMenu)
                Dim host As BarDockControl = DockControls(If(bar.DockStyle = BarDockStyle.Bottom, 1, 0))
                host.Controls.Add(strip)
            Next
        End Sub

        ''' <summary>
        ''' Sub items become drop-down menus; buttons become menu items inside menus and tool buttons
        ''' on tool bars.
        ''' </summary>
        Private Sub AddLinks(ByVal target As ToolStripItemCollection, ByVal links As List(Of LinkPersistInfo), ByVal inMenu As Boolean)
            For Each link As LinkPersistInfo In links
                If link.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                Dim item As BarItem = link.Item
                Dim entry As ToolStripItem
                If TypeOf item Is BarSubItem Then
                    Dim menu As New ToolStripMenuItem
                    AddLinks(menu.DropDownItems, CType(item, BarSubItem).LinksPersistInfo, True)
                    entry = menu
                ElseIf TypeOf item Is BarStaticItem Then
                    Dim label As New ToolStripStatusLabel
                    Dim info As BarStaticItem = CType(item, BarStaticItem)
                    label.Spring = info.AutoSize = BarStaticItemSize.Spring
                    If info.AutoSize = BarStaticItemSize.None Then
                        label.AutoSize = False
                        label.Width = info.Width
                    End If
                    label.TextAlign = If(info.TextAlignment = StringAlignment.Center, ContentAlignment.MiddleCenter, ContentAlignment.MiddleLeft)
                    entry = label
                ElseIf inMenu Then
                    Dim menu As New ToolStripMenuItem
                    ' Shortcuts reach only menu items, so a button on a tool bar gets no shortcut
                    ' in this stub. DevExpress runs an item's ItemShortcut wherever the item is
                    ' linked.
                    If item.ItemShortcut IsNot Nothing Then menu.ShortcutKeys = item.ItemShortcut.Key
                    entry = menu
                Else
                    entry = New ToolStripButton
                End If
                entry.Name = item.Name
                entry.Text = item.Caption
                entry.ToolTipText = item.Hint
                If Images IsNot Nothing AndAlso item.ImageIndex >= 0 AndAlso item.ImageIndex < Images.Images.Count Then
                    entry.Image = Images.Images(item.ImageIndex)
                End If
                AddHandler entry.Click, AddressOf item.OnClick
                target.Add(entry)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils

    Public Class ToolTipController
        Inherits Component

        Public Property ShowBeak As Boolean

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
